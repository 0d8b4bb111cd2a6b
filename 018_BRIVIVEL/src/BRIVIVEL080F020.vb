Imports TELREMEX
Imports XCM.XCM000C010
Imports TELREMEX.frmBase
Imports TELREMEX.clsConst
Imports System.Data.SqlClient
Imports TELREMEX.clsSysMst
Imports BRIVIVEL.BRIVIVEL000C010

Partial Public Class BRIVIVEL080F020
    Inherits BRIVIVEL000F010

#Region "インスタンス"
    ''' <summary>親フォームから渡された更新モード</summary>
    Private penumUpdateMode As BRIVIVEL080F010.Enum_UpdateMode
    ''' <summary>親フォームから渡された実施モード</summary>
    Private penumMode As BRIVIVEL080F010.Enum_Mode
    ''' <summary>親フォームから渡された患者番号</summary>
    Private pstrPatient_No As String
    ''' <summary>親フォームから渡された入退院履歴番号</summary>
    Private piHsp_History_No As Integer
    ''' <summary>親フォームから渡された科歴番号</summary>
    Private piCh_No As Integer
    ''' <summary>親フォームから渡された貸出物コード</summary>
    Private penumLendItem_Cd As TELREMEX.clsConst.Enum_Lenditem
    ''' <summary>親フォームから渡された貸出物名称</summary>
    Private pstrLendItem_Nm As String
    ''' <summary>親フォームから渡されたサマリ作成者コード</summary>
    Private pstrSummary_Maker_Cd As String
    ''' <summary>親フォームから渡されたサマリ承認日</summary>
    Private pstrSummary_Approval_Dt As String
    ''' <summary>共通処理クラス</summary>
    Private cliCom As clsCom
    ''' <summary>コンボリストボックス共通処理クラス</summary>
    Private cliComboCom As clsComboCom
    ''' <summary>貸出物管理状況マスタクラス</summary>
    Private cliLendItem_MngStatus As clsMTM_LENDITEM_MNGSTATUS
    ''' <summary>貸出物保管場所マスタクラス</summary>
    Private cliLendItem_KeepLct As clsMTM_LENDITEM_KEEPLCT
    ''' <summary>貸出物引渡し先マスタクラス</summary>
    Private cliLendItem_ArgStatus As clsMTM_LENDITEM_ARG_STATUS
    ''' <summary>貸出物マスタクラス</summary>
    Private cliMtm_LendItem As clsMTM_LENDITEM
    ''' <summary>貸出マスタクラス</summary>
    Private cliLorriria_LendItm As clsLORRIRIA_LENDITM
    ''' <summary>代表医師クラス</summary>
    Private cliMain_Doctor As clsMAIN_DOCTOR
    ''' <summary>担当者クラス</summary>
    Private cliStaff As clsStaff
    ''' <summary>利用者マスタクラス</summary>
    Private cliXTM_User As clsXTM_USER
    ''' <summary>貸出物管理状況マスタ</summary>
    Private pdtLendItem_MngStatus As DataTable
    ''' <summary>貸出物保管場所マスタ</summary>
    Private pdtLendItem_KeepLct As DataTable
    ''' <summary>貸出物引渡し先マスタ</summary>
    Private pdtLendItem_Arg_Status As DataTable
    ''' <summary>職員マスタ</summary>
    Private pdtStaff As DataTable
    ''' <summary>医師区分マスタ</summary>
    Private pdtDoctor As DataTable
    ''' <summary>サマリ作成者区分</summary>
    Private pstrSummary_Maker_Kbn As String
    ''' <summary>戻り値</summary>
    Private pRetFormValue As TELREMEX.frmBase.Enum_FormReturn
    ''' <summary>戻り値データ</summary>
    Private pRetData As datLENDITM
    ''' <summary>貸出物情報</summary>
    Private parLendItem As ArrayList
    ''' <summary>代表医師コード</summary>
    Private pstrDoctor_Cd As String

    ''' <summary>画面タイトル(受領)</summary>
    Private Const C_TITLE_RECEIPT As String = "受 領 処 理"
    ''' <summary>画面タイトル(更新)</summary>
    Private Const C_TITLE_UPDATE As String = "更 新 処 理"
    ''' <summary>画面テキスト(受領)</summary>
    Private Const C_TEXT_RECEIPT As String = "受領処理"
    ''' <summary>画面テキスト(更新)</summary>
    Private Const C_TEXT_UPDATE As String = "更新処理"
    ''' <summary>ボタン名(受領)</summary>
    Private Const C_BTN_RECEIPT As String = "受領" + vbCrLf + "(F7)"
    ''' <summary>ボタン名(更新)</summary>
    Private Const C_BTN_UPDATE As String = "更新" + vbCrLf + "(F7)"
    ''' <summary>イニシャルカウント</summary>
    Private Const C_INIT_COUNT As Integer = 1
    ''' <summary>貸出物情報</summary>
    Private Const C_MSG_LENDITM As String = "貸出物情報"
    ''' <summary>受領</summary>
    Private Const C_MSG_RECIPT As String = "受領"
    ''' <summary>医師区分マスタ</summary>
    Private Const C_MSG_DOCTOR_DIV_NOTFOUND As String = "医師区分マスタ"
    ''' <summary>科歴情報</summary>
    Private Const C_MSG_CH_NOTFOUND As String = "科歴情報"
    ''' <summary>入退院情報</summary>
    Private Const C_MSG_HSP_NOTFOUND As String = "入退院情報"
    ''' <summary>区分が主治医であることを表す</summary>
    Private Const C_MAIN_DOCTOR_KBN As String = "1"
    ''' <summary>初期値</summary>
    Private Const C_INIT_VALUE As String = "0"

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="enumUpdateMode">親フォームから渡された更新モード</param>
    ''' <param name="enumMode">親フォームから渡された実施モード</param>
    ''' <param name="strPatient_No">親フォームから渡された患者番号</param>
    ''' <param name="iHsp_History_No">親フォームから渡された入退院履歴番号</param>
    ''' <param name="iCh_No">親フォームから渡された科歴番号</param>
    ''' <param name="enumLendItem_Cd">親フォームから渡された貸出物コード</param>
    ''' <param name="strLendItem_Nm">親フォームから渡された貸出物名称</param>
    ''' <param name="strSummary_Maker_Cd">親フォームから渡されたサマリ作成者コード</param>
    ''' <param name="strSummary_Approval_Dt">親フォームから渡されたサマリ承認日</param>
    Public Sub New(ByVal enumUpdateMode As BRIVIVEL080F010.Enum_UpdateMode, _
                   ByVal enumMode As BRIVIVEL080F010.Enum_Mode, _
                   ByVal strPatient_No As String, _
                   ByVal iHsp_History_No As Integer, _
                   ByVal iCh_No As Integer, _
                   ByVal enumLendItem_Cd As TELREMEX.clsConst.Enum_Lenditem, _
                   ByVal strLendItem_Nm As String,
                   Optional ByVal strSummary_Maker_Cd As String = "",
                   Optional ByVal strSummary_Approval_Dt As String = "")
        'コンポーネント初期化
        InitializeComponent()

        ' Each constructor argument is only stored here. The master reads, combo binding and
        ' database lookups that use these values all run later in the Load handler.
        ' penumUpdateMode is read only by setControl, where the read-only value locks the inputs.
        penumUpdateMode = enumUpdateMode
        ' penumMode picks the receipt or update path in setControl, Load, updProc, chkInput and
        ' updRecept's duplicate check. Each of these compares it with RECEIPT.
        penumMode = enumMode
        pstrPatient_No = strPatient_No
        ' The stay number is stored raw. The receipt and update queries pass it through
        ' getHsp_History_No with the item code before using it as a key.
        piHsp_History_No = iHsp_History_No
        ' The department-history number is stored raw. Load and both write paths map it with
        ' getCh_No and the item code. The attending-doctor registration in the button handler
        ' passes it as given.
        piCh_No = iCh_No
        ' The item code decides four things: which combos get data, which controls are hidden,
        ' which receipt-date column the duplicate check reads, and which updLendItm or
        ' updVarLendItm method writes the row.
        penumLendItem_Cd = enumLendItem_Cd
        ' The item name is used only as the text of lbl005.
        pstrLendItem_Nm = strLendItem_Nm
        ' An empty author code or approval date means the parent passed none. Load treats both as
        ' "not given".
        pstrSummary_Maker_Cd = strSummary_Maker_Cd
        ' Only the summary branch of Load's receipt path reads the approval date, so for other
        ' items or update mode it has no effect.
        pstrSummary_Approval_Dt = strSummary_Approval_Dt
    End Sub

#End Region

#Region "メソッド"

#Region "フォームロード"
    ''' <summary>
    ''' フォームロード時処理
    ''' </summary>
    Private Sub BRIVIVEL080F020_Load(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load

        ' A debug-level log entry is written before anything else, so it appears even when the Try
        ' below fails.
        log(clsSysMst.logLevel.DBG, "BRIVIVEL080F020_Load", "フォームが開くイベント")

        ' Any exception in this block is reported, the owner's cancel flag is set and the form is
        ' ended. Load never returns to the caller with half-bound controls left open.
        Try
            '共通処理クラスのインスタンス化
            cliCom = New clsCom()
            'コンボリストボックス共通処理クラスのインスタンス化
            cliComboCom = New clsComboCom()
            '貸出物管理状況マスタクラスのインスタンス化
            cliLendItem_MngStatus = New clsMTM_LENDITEM_MNGSTATUS()
            '貸出物保管場所マスタクラスのインスタンス化
            cliLendItem_KeepLct = New clsMTM_LENDITEM_KEEPLCT()
            '貸出物引渡し先マスタクラスのインスタンス化
            cliLendItem_ArgStatus = New clsMTM_LENDITEM_ARG_STATUS()
            '貸出物マスタクラスのインスタンス化
            cliMtm_LendItem = New clsMTM_LENDITEM()
            '貸出クラスのインスタンス化
            cliLorriria_LendItm = New clsLORRIRIA_LENDITM()
            '代表医師クラスのインスタンス化
            cliMain_Doctor = New clsMAIN_DOCTOR()
            '担当者クラスのインスタンス化
            cliStaff = New clsStaff()
            '利用者マスタクラスのインスタンス化
            cliXTM_User = New clsXTM_USER()
            'サマリ作成者区分を取得する
            pstrSummary_Maker_Kbn = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00199)
            '貸出物管理状況マスタ情報を取得する
            pdtLendItem_MngStatus = cliLendItem_MngStatus.getAll()
            '検索条件を作成する
            Dim selectRows() As DataRow = pdtLendItem_MngStatus.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(CType(penumLendItem_Cd, Integer)) & "'")
            '新しいDataTableを作成する
            pdtLendItem_MngStatus = cliCom.getTableFromRows(pdtLendItem_MngStatus, selectRows)
            '貸出物保管場所マスタ情報を取得する
            pdtLendItem_KeepLct = cliLendItem_KeepLct.getAll()
            '検索条件を作成する
            selectRows = pdtLendItem_KeepLct.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(CType(penumLendItem_Cd, Integer)) & "'")
            '新しいDataTableを作成する
            pdtLendItem_KeepLct = cliCom.getTableFromRows(pdtLendItem_KeepLct, selectRows)
            '貸出物引渡し先マスタ情報を取得する
            pdtLendItem_Arg_Status = cliLendItem_ArgStatus.getAll()
            '検索条件を作成する
            selectRows = pdtLendItem_Arg_Status.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(CType(penumLendItem_Cd, Integer)) & "'")
            '新しいDataTableを作成する
            pdtLendItem_Arg_Status = cliCom.getTableFromRows(pdtLendItem_Arg_Status, selectRows)
            'データベースクラスのインスタンス化
            Using cliDB As New clsDB(ctlConfigData, False)
                ' Only the combos that setControl leaves visible for this item get a data source.
                ' For example, the staff list is loaded only for paper charts and the doctor list
                ' only for summaries.
                Select Case penumLendItem_Cd
                    ' For paper charts two extra combos are bound: the handover combo gets the
                    ' filtered handover master and the recipient combo gets the staff list.
                    ' pdtStaff is assigned only here.
                    Case (TELREMEX.clsConst.Enum_Lenditem.MedicalRecord)
                        '職員マスタ情報を取得する
                        pdtStaff = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.Enum_X_Staff_Dsp)
                        '貸出物引渡し先マスタのDataSourceを設定する
                        Me.cmb017BRIVIVEL080F020.DataSource = pdtLendItem_Arg_Status
                        '職員マスタのDataSourceを設定する
                        Me.cmb020BRIVIVEL080F020.DataSource = pdtStaff
                    ' For summaries only the author combo is bound, to the combined staff and
                    ' doctor list. pdtDoctor is assigned only here, so it stays Nothing for every
                    ' other item.
                    Case (TELREMEX.clsConst.Enum_Lenditem.SUMMARY)
                        '職員マスタ情報と医師区分マスタ情報を取得する
                        pdtDoctor = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.Enum_X_StaffXOpk_Dsp)
                        '作成者のDataSourceを設定する
                        Me.cmb023BRIVIVEL080F020.DataSource = pdtDoctor
                    ' The other item codes bind no extra combo. pdtStaff and pdtDoctor then stay
                    ' Nothing, and FormClosing checks for Nothing before disposing them.
                    Case Else
                End Select
                '貸出物管理状況マスタのDataSourceを設定する
                Me.cmb011BRIVIVEL080F020.DataSource = pdtLendItem_MngStatus
                '貸出物保管場所マスタのDataSourceを設定する
                Me.cmb014BRIVIVEL080F020.DataSource = pdtLendItem_KeepLct
            End Using
            'コンボドロップダウンリストの横幅を設定する
            cmb011BRIVIVEL080F020.setDropDownWidth()
            ' The drop-down width is set on all five combos, including those left without a data
            ' source for this item.
            cmb014BRIVIVEL080F020.setDropDownWidth()
            cmb017BRIVIVEL080F020.setDropDownWidth()
            cmb020BRIVIVEL080F020.setDropDownWidth()
            cmb023BRIVIVEL080F020.setDropDownWidth()

            'コントロール設定
            setControl()

            '貸出物マスタ情報を取得する
            parLendItem = cliMtm_LendItem.getAll()

            '貸出物ラベルに貸出物名を設定する
            lbl005BRIVIVEL080F020.Text = pstrLendItem_Nm

            ' Receipt mode preloads a count of 1, the current date, and the default status and
            ' storage codes for this item.
            If penumMode = BRIVIVEL080F010.Enum_Mode.RECEIPT Then
                ' C_INIT_COUNT is 1. The count field therefore starts at 1 and chkInput's required
                ' check on the count already passes.
                nud009BRIVIVEL080F020.Value = C_INIT_COUNT
                ' The receipt date starts as the current moment. chkInput then only needs the user
                ' to keep or change it, not to type it.
                dte007BRIVIVEL080F020.DateValue = Now

                '管理状況コンボにデフォルト値を設定する
                cmb011BRIVIVEL080F020.Text = cliLendItem_MngStatus.getDefaultCdFromFix1(penumLendItem_Cd, Enum_LendStat_Fix1.Receiving, Nothing)
                '保管場所コンボにデフォルト値を設定する
                cmb014BRIVIVEL080F020.Text = cliLendItem_KeepLct.getDefaultCdFromFix(penumLendItem_Cd, Enum_LendItemKeepLct_Fix1.Receiving, Nothing)

                '貸出物が診療録の場合
                If penumLendItem_Cd = Enum_Lenditem.MedicalRecord Then
                    '引渡し先にデフォルト値を設定する
                    cmb017BRIVIVEL080F020.Text = cliLendItem_ArgStatus.getDefaultCdFromFix(penumLendItem_Cd, Enum_LendITemArgStatus_Fix1.Receiving, Nothing)

                    '受領者に現在のユーザIDを設定する
                    cliCom.setComboValue(cmb020BRIVIVEL080F020, _userID)
                    '貸出物がサマリーの場合
                ElseIf penumLendItem_Cd = Enum_Lenditem.SUMMARY Then
                    '代表医師を取得する
                    pstrDoctor_Cd = cliMain_Doctor.getMain_Doctor(pstrPatient_No, piHsp_History_No, _
                                                        cliMtm_LendItem.getCh_No(parLendItem, penumLendItem_Cd, piCh_No))

                    'サマリー作成者を設定する
                    If pstrSummary_Maker_Kbn = "1" Then
                        ' An environment setting of "1" defaults the summary author to the
                        ' attending doctor.
                        cmb023BRIVIVEL080F020.Text = pstrDoctor_Cd
                    End If

                    '引数によるサマリー作成者を設定する
                    If Not String.IsNullOrEmpty(pstrSummary_Maker_Cd) Then
                        ' An author code passed by the parent is assigned after the environment
                        ' default, so it overrides it.
                        cmb023BRIVIVEL080F020.Text = pstrSummary_Maker_Cd
                    End If
                    'サマリー承認日を設定する
                    If String.IsNullOrEmpty(pstrSummary_Approval_Dt) Then
                        ' An empty approval-date argument puts DateTime.MinValue into the date
                        ' control.
                        dte027BRIVIVEL080F020.DateValue = DateTime.MinValue
                    Else
                        ' The string is converted to Date implicitly. A value that cannot be
                        ' parsed throws, and the Catch below then closes the form.
                        dte027BRIVIVEL080F020.DateValue = pstrSummary_Approval_Dt
                    End If
                End If
            Else
                ' Update mode starts with the receipt fields cleared, so only what the user enters
                ' is sent to the update.
                nud009BRIVIVEL080F020.ResetText()
                ' DateTime.MinValue is the value this form uses to clear a date control. Load uses
                ' the same value for a missing summary approval date.
                dte007BRIVIVEL080F020.DateValue = DateTime.MinValue
                ' Setting the combo text to Nothing leaves status and storage empty. If the user
                ' does not touch them, updUpdate passes empty text for both.
                cmb011BRIVIVEL080F020.Text = Nothing
                cmb014BRIVIVEL080F020.Text = Nothing
                ' Only paper charts bind and show the handover and recipient combos, so only they
                ' are cleared here. The summary author combo and approval date are not reset in
                ' update mode. After this block the attending doctor is read for every item type,
                ' whereas receipt mode reads it only for summaries.
                If penumLendItem_Cd = Enum_Lenditem.MedicalRecord Then
                    cmb017BRIVIVEL080F020.Text = Nothing
                    cmb020BRIVIVEL080F020.Text = Nothing
                End If
                '代表医師を取得する
                pstrDoctor_Cd = cliMain_Doctor.getMain_Doctor(pstrPatient_No, piHsp_History_No, _
                                                               cliMtm_LendItem.getCh_No(parLendItem, penumLendItem_Cd, piCh_No))
            End If

            '貸出物が"03:サマリー"の場合
            If penumLendItem_Cd = Enum_Lenditem.SUMMARY Then
                ' The attending-doctor button is set up for summaries only. No doctor plus
                ' registration authority gives the "to doctor" caption and colour, no authority
                ' hides the button, and an existing doctor gives the "from doctor" caption.
                If String.IsNullOrEmpty(pstrDoctor_Cd) Then '代表医師が登録されていない場合
                    ' The caption and colour set here only matter when no attending doctor exists.
                    ' They turn the button into a registration action that sends the author
                    ' combo's code to updMain_Doctor.
                    If cliXTM_User.getAuthority(clsXTM_USER.Enum_Authority.PRD1_Touroku) = True Then   'ユーザに代表医師登録権限がある場合
                        ' Any caption other than the "from doctor" text sends a click into the
                        ' registration branch of the click handler.
                        btn025BRIVIVEL080F020.Text = "代表医師へ"
                        ' The colour constant tells the user the button registers a doctor rather
                        ' than copying one.
                        btn025BRIVIVEL080F020.ForeColor = TELREMEX.clsConst.CST_TO_MAINDOCTOR_COLOR
                    Else                                                                                '代表医師登録権限がない場合
                        ' This block never sets Visible to True, so a button hidden by setControl
                        ' in read-only mode stays hidden.
                        btn025BRIVIVEL080F020.Visible = False
                    End If
                Else
                    ' With a doctor already on record, a click copies pstrDoctor_Cd into the
                    ' author combo and writes nothing.
                    btn025BRIVIVEL080F020.Text = "代表医師より"
                    ' The "from doctor" colour is the counterpart of the registration colour set a
                    ' few lines above.
                    btn025BRIVIVEL080F020.ForeColor = CST_FROM_MAINDOCTOR_COLOR
                End If
            End If
        Catch ex As Exception
            ' The second argument is True in every ErrorProc call in this form. Here it reports
            ' the failure before the owner is told to cancel.
            ErrorProc(ex, True)
            '×ボタンから終了した場合、GF006C010のメッセージ一覧画面が残るためキャンセルさせる
            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
            ' pRetFormValue has not been assigned on this path, so the owner gets the field's
            ' default value from FormClosing.
            EndProc()
        End Try
    End Sub


#End Region

#Region "フォームクロース"
    ''' <summary>
    ''' フォームが閉じる時のイベント
    ''' </summary>
    Private Sub BRIVIVEL080F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' FormClosing runs for every way the form ends: the close button, F12, a successful update
        ' or a failed Load. It is the single place where the result reaches the owner.
        log(clsSysMst.logLevel.DBG, "BRIVIVEL080F020_FormClosing", "フォームが閉じるイベント")
        ' setCloseFlg and the owner hand-off come before the table cleanup. A failure while
        ' disposing therefore cannot stop the result from being delivered.
        Try
            'フォームを抜ける場合、
            '閉じるフラグを立てる
            setCloseFlg()
            ' The result code and data are handed to the owner before the tables are disposed,
            ' keyed by this form's name.
            CType(Me.Owner, TELREMEX.frmBase).backForm(False, pRetFormValue, New DictionaryEntry(Me.Name, pRetData))

            'DataTableの後処理
            If Not pdtLendItem_MngStatus Is Nothing Then
                ' Each table is disposed only if it was created. pdtStaff and pdtDoctor stay
                ' Nothing for items whose combos were never bound.
                pdtLendItem_MngStatus.Dispose()
            End If
            '貸出物保管場所マスタ
            If Not pdtLendItem_KeepLct Is Nothing Then
                ' The storage master was always loaded in Load unless Load failed earlier, so this
                ' guard covers the failed-Load case.
                pdtLendItem_KeepLct.Dispose()
            End If
            '貸出物引渡し先マスタ
            If Not pdtLendItem_Arg_Status Is Nothing Then
                ' The handover master is loaded for every item, although only paper charts bind it
                ' to a combo.
                pdtLendItem_Arg_Status.Dispose()
            End If
            '職員マスタ
            If Not pdtStaff Is Nothing Then
                ' pdtStaff exists only for paper charts.
                pdtStaff.Dispose()
            End If
            '医師区分マスタ
            If Not pdtDoctor Is Nothing Then
                ' pdtDoctor exists only for summaries.
                pdtDoctor.Dispose()
            End If
        Catch ex As Exception
            ' A failure during cleanup is reported. The Finally block below still clears every
            ' reference.
            ErrorProc(ex, True)
            ' EndProc is called again here after the report, the same way as in the other error
            ' paths of this form.
            EndProc()
        Finally
            'クラス変数の後処理
            'コンボリストボックス共通処理クラスの参照を解放
            cliComboCom = Nothing
            '貸出物管理状況マスタクラスの参照を解放
            cliLendItem_MngStatus = Nothing
            '貸出物保管場所マスタクラスの参照を解放
            cliLendItem_KeepLct = Nothing
            '貸出物引渡し先マスタクラスの参照を解放
            cliLendItem_ArgStatus = Nothing
            '貸出物マスタクラスの参照を解放
            cliMtm_LendItem = Nothing
            '共通処理クラスの参照を解放
            cliCom = Nothing
            '貸出クラスの参照を解放
            cliLorriria_LendItm = Nothing
            '代表医師クラスの参照を解放
            cliMain_Doctor = Nothing
            '担当者クラスの参照を解放
            cliStaff = Nothing
            '利用者マスタクラスの参照を解放
            cliXTM_User = Nothing
            '貸出物情報
            parLendItem = Nothing
            '貸出物管理状況マスタの参照を解放
            pdtLendItem_MngStatus = Nothing
            '貸出物保管場所マスタの参照を解放
            pdtLendItem_KeepLct = Nothing
            '貸出物引渡し先の参照を解放
            pdtLendItem_Arg_Status = Nothing
            '職員マスタの参照を解放
            pdtStaff = Nothing
            '医師区分マスタの参照を解放
            pdtDoctor = Nothing
        End Try
    End Sub
#End Region

#Region "閉じるボタンクリック処理"
    ''' <summary>
    ''' 閉じるボタンクリックイベント
    ''' </summary>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        ' The close button is one of two cancel routes. F12KeyProc is the other, and both set
        ' CANSEL before EndProc.
        log(clsSysMst.logLevel.DBG, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリックイベント")
        ' pRetFormValue is set first so that FormClosing, which hands it to the owner, sees CANSEL
        ' when the form closes.
        Try
            ' The close button has CausesValidation off, so cancelling works even while a field
            ' holds an invalid value.
            pRetFormValue = Enum_FormReturn.CANSEL

            ' No database work happens on this path, so nothing needs rolling back.
            EndProc()
        Catch ex As Exception
            ' Errors here are reported and the form stays open.
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "確定ボタンクリックイベント"
    ''' <summary>
    ''' 確定ボタンクリックイベント
    ''' </summary>
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        ' The confirm button and F7KeyProc share updProc. This handler also shows the wait cursor
        ' while the update runs.
        log(clsSysMst.logLevel.DBG, "btn004BRIVIVEL000F010_Click", "確定ボタンクリックイベント")
        ' The Finally block resets the cursor on every exit, including the early Exit Sub.
        Try
            'カーソル砂時計
            Me.Cursor = Cursors.WaitCursor
            '更新処理
            If Not updProc() Then
                ' updProc returns False only when the input check fails or an exception was
                ' reported. The form then stays open for correction.
                Exit Sub
            End If

            ' EndProc runs after success and after a handled failure that set CANSEL. In both
            ' cases the owner gets pRetFormValue and pRetData through FormClosing.
            EndProc()
        Catch ex As Exception
            ' Exceptions that escape updProc are reported here. updProc already catches its own.
            ErrorProc(ex, True)
        Finally
            'カーソル元に戻す
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "代表医師ボタンクリックイベント"
    ''' <summary>
    ''' 代表医師ボタンクリックイベント
    ''' </summary>
    Private Sub btn025BRIVIVEL080F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn025BRIVIVEL080F020.Click
        ' The same button either copies the attending doctor into the author combo or registers
        ' the combo's code as attending doctor. Load decides which by setting the caption.
        log(clsSysMst.logLevel.DBG, "btn025BRIVIVEL080F020_Click", "代表医師ボタンクリック処理")
        ' The outer Try covers the copy branch and setup. The inner Try around the transaction
        ' handles database errors with a rollback.
        Try
            'カーソル砂時計
            Me.Cursor = Cursors.WaitCursor

            ' The branch depends on the button's caption. It must stay identical to the literal
            ' set in Load, or the "from" action falls into the registration branch.
            If btn025BRIVIVEL080F020.Text = "代表医師より" Then
                ' This copies the attending-doctor code read at load time into the author combo.
                ' It writes nothing to the database.
                cmb023BRIVIVEL080F020.Text = pstrDoctor_Cd
            Else
                '入力チェック(必須)
                If String.IsNullOrEmpty(cmb023BRIVIVEL080F020.Text) Then
                    ' Registration needs an author code, because that code is what updMain_Doctor
                    ' stores as attending doctor.
                    showMsg("E0001")
                    ' Focus returns to the author combo so the user can pick a doctor and click
                    ' again.
                    Me.cmb023BRIVIVEL080F020.Focus()
                    ' Exit Sub still runs the Finally block, so the cursor is restored.
                    Exit Sub
                End If
                'データベースクラスのインスタンス化
                Using cliDB As New clsDB(ctlConfigData, False)
                    ' The inner Catch blocks roll back and report but do not rethrow. Control then
                    ' reaches the Focus call after End If.
                    Try
                        ' The doctor update runs inside its own transaction, separate from any
                        ' update the confirm button later makes.
                        cliDB.ctlTran(clsDB.Enum_TranMode.Begin, False)
                        '主治医更新処理
                        Dim intret As Integer = cliMain_Doctor.updMain_Doctor(cliDB, pstrPatient_No, piHsp_History_No, piCh_No, cmb023BRIVIVEL080F020.Text, _userID)

                        ' Return codes 1, 2 and 3 each roll back and show E0015 naming the missing
                        ' master or record. Code 9 rolls back with no message. Any other value
                        ' commits.
                        If intret = 1 Then              '区分マスタもしくは２種マスタに存在していない場合
                            'ロールバック
                            If cliDB.statTran() = True Then
                                ' Rollback is attempted only while statTran reports an open
                                ' transaction, which avoids a second rollback or one with nothing
                                ' open.
                                cliDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            ' E0015 is given the name of the missing master or record as its
                            ' parameter. For code 1 that is the doctor-division master.
                            showMsg("E0015", C_MSG_DOCTOR_DIV_NOTFOUND, Nothing)
                            ' Leaving the Using block disposes cliDB. The button stays enabled, so
                            ' the user can fix the data and retry.
                            Exit Sub
                        ElseIf intret = 2 Then          '科歴情報がない場合
                            'ロールバック
                            If cliDB.statTran() = True Then
                                ' Code 2 gets the same rollback guard as code 1.
                                cliDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            ' For code 2 the message names the department-history record as
                            ' missing.
                            showMsg("E0015", C_MSG_CH_NOTFOUND, Nothing)
                            ' The Using block disposes cliDB and the Finally block restores the
                            ' cursor.
                            Exit Sub
                        ElseIf intret = 3 Then          '入退院情報がない場合
                            'ロールバック
                            If cliDB.statTran() = True Then
                                ' Code 3 gets the same rollback guard.
                                cliDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            ' For code 3 the message names the admission and discharge record as
                            ' missing.
                            showMsg("E0015", C_MSG_HSP_NOTFOUND, Nothing)
                            ' The button stays enabled after this failure.
                            Exit Sub
                        ElseIf intret = 9 Then
                            'ロールバック
                            If cliDB.statTran() = True Then
                                ' Code 9 also rolls back, but this handler shows no message for
                                ' it.
                                cliDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            ' The button stays enabled after code 9.
                            Exit Sub
                        End If
                        ' Commit is reached only for return codes other than 1, 2, 3 and 9.
                        cliDB.ctlTran(clsDB.Enum_TranMode.Commit, False)
                        ' The button is disabled after a successful commit, so the same
                        ' registration cannot be sent twice from this form. Its caption and the
                        ' stored doctor code are not refreshed.
                        btn025BRIVIVEL080F020.Enabled = False
                    Catch sqlex As SqlException
                        'ロールバック
                        If cliDB.statTran() = True Then
                            ' After a database error the button stays enabled, because Enabled is
                            ' set to False only after a commit.
                            cliDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        ' The SQL error is reported after the rollback, so the message appears
                        ' once the transaction is already closed.
                        ErrorProc(sqlex, True)
                    Catch ex As Exception
                        'ロールバック
                        If cliDB.statTran() = True Then
                            ' Non-SQL failures inside the transaction get the same guarded
                            ' rollback.
                            cliDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        ' Non-SQL failures are reported the same way as SQL errors.
                        ErrorProc(ex, True)
                    End Try
                End Using
            End If
            ' Focus moves to the author combo after a copy, after a successful registration and
            ' after an inner error.
            cmb023BRIVIVEL080F020.Focus()

        Catch ex As Exception
            ' This reports failures outside the inner transaction block, for example in the copy
            ' branch or when cliDB is created.
            ErrorProc(ex, True)
        Finally
            'カーソルを元に戻す
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "受領者ボタンクリックイベント"
    ''' <summary>
    ''' 受領者ボタンクリックイベント
    ''' </summary>
    Private Sub btn019BRIVIVEL080F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn019BRIVIVEL080F020.Click
        ' The recipient search passes the combo and label names plus the combo's DoctorFlg, so the
        ' staff form can filter and fill the right pair.
        log(clsSysMst.logLevel.DBG, "btn019BRIVIVEL080F020_Click", "受領者ボタンクリックイベント")
        ' The wait cursor covers the opening of the staff search form.
        Try
            'カーソル砂時計
            Me.Cursor = Cursors.WaitCursor
            ' Controls are passed by name, so the staff form writes the chosen code and name back
            ' into these two controls.
            cliStaff.dspStaffForm(Me, _
                                  cmb020BRIVIVEL080F020.Name, _
                                  lbl021BRIVIVEL080F020.Name, _
                                  clsStaff.Enum_DspMode.eIns, _
                                  cmb020BRIVIVEL080F020.DoctorFlg)

        Catch ex As Exception
            ' A failure to open the staff form is reported here and the cursor is restored.
            ErrorProc(ex, True)
        Finally
            'カーソル元に戻す
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "作成者ボタンクリックイベント"
    ''' <summary>
    ''' 作成者ボタンボタンクリックイベント
    ''' </summary>
    Private Sub btn022BRIVIVEL080F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn022BRIVIVEL080F020.Click
        ' This mirrors the recipient button but targets the summary author combo and its label
        ' lbl024.
        log(clsSysMst.logLevel.DBG, "btn022BRIVIVEL080F020_Click", "作成者ボタンクリックイベント")
        ' The wait cursor covers the opening of the staff search form.
        Try
            'カーソル砂時計
            Me.Cursor = Cursors.WaitCursor
            ' The author combo's DoctorFlg is passed so the search matches the doctor list this
            ' combo is bound to.
            cliStaff.dspStaffForm(Me, _
                                  cmb023BRIVIVEL080F020.Name, _
                                  lbl024BRIVIVEL080F020.Name, _
                                  clsStaff.Enum_DspMode.eIns, _
                                  cmb023BRIVIVEL080F020.DoctorFlg)

        Catch ex As Exception
            ' A failure to open the staff form is reported here and the cursor is restored.
            ErrorProc(ex, True)
        Finally
            'カーソル元に戻す
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "更新処理"
    ''' <summary>
    ''' 更新処理
    ''' </summary>
    Private Function updProc() As Boolean

        ' C_TEXT_UPDATE is logged in both modes, so the log line does not tell receipt from
        ' update.
        log(clsSysMst.logLevel.NRM, "updProc", C_TEXT_UPDATE)
        ' The Catch below reports the error and lets the function end without a Return, so the
        ' Boolean default False comes back.
        Try
            '入力チェック
            If Not chkInput(penumMode) Then
                ' A False result here leaves pRetFormValue unchanged, and both callers keep the
                ' form open.
                Return False
            End If
            '受領処理
            If penumMode = BRIVIVEL080F010.Enum_Mode.RECEIPT Then
                ' updRecept shows its own E0015 or E0012 message before returning False, so no
                ' message is needed here.
                If Not updRecept() Then
                    pRetFormValue = Enum_FormReturn.CANSEL
                    ' When the receipt or update step returns False (no lend row for this stay, or
                    ' a duplicate receipt), the result is set to cancel but True is still
                    ' returned. The caller therefore closes the form. Only a failed input check,
                    ' or an exception reported by the Catch below, keeps the form open.
                    Return True
                End If
            Else
                ' In update mode, choosing the "する" option for blank update sends the entry
                ' through updRecept, which writes with updLendItmN. The default "しない" option goes
                ' through updUpdate and updVarLendItmN instead.
                If rdo004BRIVIVEL080F020.Checked Then
                    '受領処理
                    If Not updRecept() Then
                        ' Same handling as the receipt path. The failure message was already shown
                        ' inside updRecept.
                        pRetFormValue = Enum_FormReturn.CANSEL
                        Return True
                    End If
                Else
                    '更新処理
                    If Not updUpdate() Then
                        ' updUpdate returns False only when no lend row exists for the mapped
                        ' patient, stay and department-history key.
                        pRetFormValue = Enum_FormReturn.CANSEL
                        Return True
                    End If
                End If
            End If

            ' OK is set only after the chosen write path has committed and filled pRetData.
            pRetFormValue = Enum_FormReturn.OK

            ' True tells the caller to end the form. FormClosing then hands OK and pRetData to the
            ' owner.
            Return True
        Catch ex As Exception
            ' No Return follows this Catch, so the function yields False and the caller keeps the
            ' form open.
            ErrorProc(ex, True)
        End Try
    End Function
#End Region

#Region "入力チェック"
    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    Private Function chkInput(ByVal eMode As BRIVIVEL080F010.Enum_Mode) As Boolean

        ' chkInput runs in two stages: control-level validation first, then required-field checks
        ' in receipt mode only.
        log(clsSysMst.logLevel.NRM, "chkInput", "入力チェック処理")

        ' The Catch only rethrows. Reporting is left to updProc.
        Try
            ' Only visible controls are validated, so the fields setControl hides for the current
            ' item never block the update.
            If Not Me.ValidateChildren(ValidationConstraints.Visible) Then
                ' A cancelled Validating event in a visible control stops the update here, before
                ' any required check runs.
                Return False
            End If

            ' The required checks apply in receipt mode only, matching the required colour set in
            ' setControl. In update mode any field may be left empty.
            If eMode = BRIVIVEL080F010.Enum_Mode.RECEIPT Then
                '受領日
                If String.IsNullOrEmpty(dte007BRIVIVEL080F020.Text) Then
                    ' Errors are collected with addErrList rather than shown one by one. A missing
                    ' date, count and status are therefore reported together.
                    addErrList("E0001", dte007BRIVIVEL080F020.Name, lbl006BRIVIVEL080F020.Text, Nothing)
                End If

                '数
                If String.IsNullOrEmpty(nud009BRIVIVEL080F020.Text) Then
                    ' The count is checked by its text, so a cleared numeric field counts as empty
                    ' even though Value still holds a number.
                    addErrList("E0001", nud009BRIVIVEL080F020.Name, lbl008BRIVIVEL080F020.Text, Nothing)
                End If

                '管理状況
                If String.IsNullOrEmpty(cmb011BRIVIVEL080F020.Text) Then
                    ' Only the status combo is required. Storage, handover, recipient and author
                    ' may stay empty in receipt mode.
                    addErrList("E0001", cmb011BRIVIVEL080F020.Name, lbl010BRIVIVEL080F020.Text, Nothing)
                End If

                '項目の入力チェック
                If getErrCount() > 0 Then
                    ' nextErrForm runs only when at least one error was added, and presents the
                    ' collected list.
                    nextErrForm()
                    ' False stops updProc before any transaction is opened.
                    Return False
                End If
            End If

            ' True is also returned in update mode, where only ValidateChildren has been applied.
            Return True

        Catch ex As Exception
            ' The exception is rethrown so that updProc's handler reports it.
            Throw

        End Try

    End Function

#End Region

#Region "更新処理(受領)"
    ''' <summary>
    ''' 更新処理(受領)
    ''' </summary>
    Private Function updRecept() As Boolean

        ' updRecept checks that the lend row exists and, in receipt mode, that this item has no
        ' receipt date yet. It then writes the fields with the item's updLendItm method and builds
        ' pRetData.
        log(clsSysMst.logLevel.NRM, "updRecept", "受領登録処理")

        ' The data object is declared outside the Try so the Finally block can clear it on every
        ' exit.
        Dim datLORRIRIA_LENDITM As datLORRIRIA_LENDITM = Nothing
        Try
            datLORRIRIA_LENDITM = New datLORRIRIA_LENDITM()
            ' This starts at 0 but is overwritten by the master mapping before the select uses it.
            Dim intHsp_History_No As Integer = 0
            Dim intCh_No As Integer = 0
            ' intIdx is reused for three master lookups. Each lookup assigns it before it is read.
            Dim intIdx As Integer
            ' The three short names stay Nothing if the code is not found. The handover name also
            ' stays Nothing for every item except paper charts.
            Dim strMNGSTATUS1_RNM As String = Nothing
            Dim strARG_STATUS_RNM As String = Nothing
            Dim strKEEPLCT_RNM As String = Nothing

            '受領の場合、貸出履歴クラスの情報に必要な追加処理
            Using cliDB As New clsDB(ctlConfigData, False)
                ' With cliDB lets the dot-prefixed calls below all act on the one connection that
                ' holds the transaction.
                With cliDB
                    ' This inner Try only handles rollback. The outer Catch rethrows whatever
                    ' reaches it.
                    Try
                        ' The transaction starts before the select, so the existence check and the
                        ' write share one connection and one transaction.
                        .ctlTran(clsDB.Enum_TranMode.Begin, False)
                        ' execQuery fills this list with one datLORRIRIA_LENDITM_CHK object per
                        ' returned row.
                        Dim cliPARAMLIST As New ArrayList

                        'Selectクエリ作成(受領の場合)
                        Dim strSQL As String = "SELECT " _
                                               & " PATIENT_NO, " _
                                               & " HSP_HISTORY_NO, " _
                                               & " CH_NO, " _
                                               & " CASE WHEN RECORD_RECEIPT_DT IS NULL " _
                                               & "  THEN '' " _
                                               & "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " _
                                               & " END AS RECORD_RECEIPT_DT, " _
                                               & " RECORD_MNGSTATUS_CD, " _
                                               & " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " _
                                               & "  THEN '' " _
                                               & "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " _
                                               & " END AS SUMMARY_RECEIPT_DT, " _
                                               & " SUMMARY_MNGSTATUS_CD, " _
                                               & " CASE WHEN OTHER1_RECEIPT_DT IS NULL " _
                                               & "  THEN '' " _
                                               & "  ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " _
                                               & " END AS OTHER1_RECEIPT_DT, " _
                                               & " OTHER1_MNGSTATUS_CD, " _
                                               & " CASE WHEN OTHER2_RECEIPT_DT IS NULL " _
                                               & "  THEN '' " _
                                               & "  ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " _
                                               & " END AS OTHER2_RECEIPT_DT, " _
                                               & " OTHER2_MNGSTATUS_CD, " _
                                               & " CASE WHEN OTHER3_RECEIPT_DT IS NULL " _
                                               & "  THEN '' " _
                                               & "  ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " _
                                               & " END AS OTHER3_RECEIPT_DT, " _
                                               & " OTHER3_MNGSTATUS_CD " _
                                               & "FROM LORRIRIA_LENDITM" _
                                               & " WHERE PATIENT_NO = @PATIENT_NO" _
                                               & "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                                               & "  AND CH_NO = @CH_NO"

                        ' The query maps each NULL receipt date to an empty string and formats the
                        ' others with style 111 (yyyy/mm/dd), so the duplicate check below only
                        ' needs String.IsNullOrEmpty.
                        .setSQL(strSQL, False)

                        ' The patient number is bound as an NVarChar parameter rather than
                        ' concatenated into the SQL text.
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        ' The raw patient number is used; unlike the stay and department-history
                        ' numbers, it is not mapped.
                        .setVal("@PATIENT_NO", pstrPatient_No) '患者番号

                        ' The stay and department-history numbers are mapped through the lend item
                        ' master for this item code. The mapped values are also stored in the data
                        ' class, so the select and the update use the same key.
                        intHsp_History_No = cliMtm_LendItem.getHsp_History_No(parLendItem, penumLendItem_Cd, piHsp_History_No)
                        ' The mapped stay number is declared as dbInt but passed to setVal as a
                        ' string.
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        ' The string form of the mapped stay number becomes the parameter value.
                        .setVal("@HSP_HISTORY_NO", intHsp_History_No.ToString()) '入退院歴番号

                        ' The department-history number is mapped the same way, with the item code
                        ' and the raw number from the parent.
                        intCh_No = cliMtm_LendItem.getCh_No(parLendItem, penumLendItem_Cd, piCh_No)
                        ' Like the stay number, the department-history number is typed as dbInt
                        ' but handed over as text.
                        .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setVal("@CH_NO", intCh_No.ToString) '科歴番号

                        ' The CHK row type matches the selected column aliases, which fill the
                        ' receipt-date properties read below.
                        Dim retCnt As Integer = .execQuery(GetType(datLORRIRIA_LENDITM_CHK), cliPARAMLIST, True)

                        ' No lend row for this patient, stay and department history gives message
                        ' E0015 and returns False without writing. Only row 0 of the result is
                        ' checked after this point.
                        If cliPARAMLIST.Count <= 0 Then
                            ' C_MSG_LENDITM is the E0015 parameter, naming lend information as the
                            ' missing record.
                            showMsg("E0015", C_MSG_LENDITM, Nothing)

                            Return False
                        End If

                        '受領かつ受領日が存在する場合、二重登録
                        If penumMode = BRIVIVEL080F010.Enum_Mode.RECEIPT Then
                            ' The duplicate check runs in receipt mode only. An update-mode entry
                            ' sent here by the blank-update option skips it and goes straight to
                            ' the write.
                            Select Case penumLendItem_Cd
                                ' Each item has its own receipt-date column: paper chart RECORD,
                                ' summary SUMMARY, and items 3 to 5 OTHER1 to OTHER3. For example,
                                ' a summary with SUMMARY_RECEIPT_DT already "2020/01/10" stops
                                ' here with E0012.
                                Case (TELREMEX.clsConst.Enum_Lenditem.MedicalRecord)
                                    '受領日にデータがある場合
                                    If Not String.IsNullOrEmpty(CType(cliPARAMLIST(0), datLORRIRIA_LENDITM_CHK).RECORD_RECEIPT_DT) Then
                                        ' E0012 with "受領" reports the receipt as already
                                        ' registered for paper charts.
                                        showMsg("E0012", C_MSG_RECIPT, Nothing)

                                        Return False
                                    End If
                                ' Summaries read SUMMARY_RECEIPT_DT from row 0.
                                Case (TELREMEX.clsConst.Enum_Lenditem.SUMMARY)
                                    '受領日にデータがある場合
                                    If Not String.IsNullOrEmpty(CType(cliPARAMLIST(0), datLORRIRIA_LENDITM_CHK).SUMMARY_RECEIPT_DT) Then
                                        ' The same duplicate message is shown for summaries.
                                        showMsg("E0012", C_MSG_RECIPT, Nothing)

                                        Return False
                                    End If
                                ' Item 3 maps to the OTHER1 columns.
                                Case (TELREMEX.clsConst.Enum_Lenditem.LendItem3)
                                    '受領日にデータがある場合
                                    If Not String.IsNullOrEmpty(CType(cliPARAMLIST(0), datLORRIRIA_LENDITM_CHK).OTHER1_RECEIPT_DT) Then
                                        ' The same duplicate message is shown for item 3.
                                        showMsg("E0012", C_MSG_RECIPT, Nothing)

                                        Return False
                                    End If
                                ' Item 4 maps to the OTHER2 columns.
                                Case (TELREMEX.clsConst.Enum_Lenditem.LendItem4)
                                    '受領日にデータがある場合
                                    If Not String.IsNullOrEmpty(CType(cliPARAMLIST(0), datLORRIRIA_LENDITM_CHK).OTHER2_RECEIPT_DT) Then
                                        ' The same duplicate message is shown for item 4.
                                        showMsg("E0012", C_MSG_RECIPT, Nothing)

                                        Return False
                                    End If
                                ' Item 5 maps to the OTHER3 columns.
                                Case (TELREMEX.clsConst.Enum_Lenditem.LendItem5)
                                    '受領日にデータがある場合
                                    If Not String.IsNullOrEmpty(CType(cliPARAMLIST(0), datLORRIRIA_LENDITM_CHK).OTHER3_RECEIPT_DT) Then
                                        ' The same duplicate message is shown for item 5.
                                        showMsg("E0012", C_MSG_RECIPT, Nothing)

                                        Return False
                                    End If
                                ' An item code outside the five is not checked for duplicates.
                                Case Else
                            End Select
                        End If

                        'パラメータクラスに値を設定する
                        datLORRIRIA_LENDITM.PATIENT_NO = pstrPatient_No
                        ' The mapped numbers are stored, not the raw constructor values, so the
                        ' update targets the row the select found.
                        datLORRIRIA_LENDITM.HSP_HISTORY_NO = intHsp_History_No
                        ' The mapped department-history number is also what pRetData reports back
                        ' to the owner.
                        datLORRIRIA_LENDITM.CH_NO = intCh_No
                        ' An empty count is written as "0" on this path. In receipt mode the count
                        ' is required, so this only applies to an update-mode entry sent here by
                        ' the blank-update option.
                        If Not String.IsNullOrEmpty(nud009BRIVIVEL080F020.Text) Then
                            ' The count is carried as the numeric control's text, not its Value.
                            datLORRIRIA_LENDITM.COUNT = nud009BRIVIVEL080F020.Text
                        Else
                            ' C_INIT_VALUE is "0", the fallback count on this path.
                            datLORRIRIA_LENDITM.COUNT = C_INIT_VALUE
                        End If
                        ' The receipt date is the date control's display text. In update mode a
                        ' cleared control gives whatever text that control shows for MinValue.
                        datLORRIRIA_LENDITM.RECEIPT_DT = dte007BRIVIVEL080F020.Text
                        ' Storage and status are taken from the combo text, which holds the code,
                        ' and are later looked up in the filtered masters for their short names.
                        datLORRIRIA_LENDITM.KEEPLCT_CD = cmb014BRIVIVEL080F020.Text
                        ' Whatever code the status combo text holds is written, even one that the
                        ' lookup below does not find.
                        datLORRIRIA_LENDITM.MNGSTATUS_CD = cmb011BRIVIVEL080F020.Text
                        '貸出物を元に貸出物ごとの項目更新を行う
                        If penumLendItem_Cd = Enum_Lenditem.MedicalRecord Then
                            ' Handover and recipient are set only for paper charts, matching the
                            ' only case where those combos are bound and visible.
                            datLORRIRIA_LENDITM.RECORD_ARG_STATUS_CD = cmb017BRIVIVEL080F020.Text
                            ' The recipient code comes from the combo that Load preset to the
                            ' current user in receipt mode.
                            datLORRIRIA_LENDITM.RECORD_RECIPIENT_CD = cmb020BRIVIVEL080F020.Text
                        ElseIf penumLendItem_Cd = Enum_Lenditem.SUMMARY Then
                            ' Author and approval date are set only for summaries. Other items
                            ' leave these properties unset in the data object.
                            datLORRIRIA_LENDITM.SUMMARY_MAKER_CD = cmb023BRIVIVEL080F020.Text
                            ' The approval date is taken as the control's display text.
                            datLORRIRIA_LENDITM.SUMMARY_APPROVAL_DT = dte027BRIVIVEL080F020.Text
                        End If
                        ' The old barcode field is sent for every item type.
                        datLORRIRIA_LENDITM.OLD_BARCODE = txt029BRIVIVEL080F020.Text                                              '旧バー値
                        ' The last-update user is the logged-in user id, the same id Load puts
                        ' into the recipient combo.
                        datLORRIRIA_LENDITM.LASTUPDUSER_CD = _userID

                        '貸出物管理状況情報を取得する
                        intIdx = cliCom.getIndexFromDataTable(pdtLendItem_MngStatus, "MNGSTATUS_CD", datLORRIRIA_LENDITM.MNGSTATUS_CD)
                        ' An index of -1 means the code is not in the filtered status master, and
                        ' the name stays Nothing.
                        If intIdx > -1 Then
                            ' The short name comes from column MNGSTATUS1_RNM. A code missing from
                            ' the filtered master leaves the name Nothing, while the code itself
                            ' is still written.
                            strMNGSTATUS1_RNM = pdtLendItem_MngStatus.Rows(intIdx).Item("MNGSTATUS1_RNM").ToString()
                        End If
                        '貸出物が診療録である場合
                        If penumLendItem_Cd = Enum_Lenditem.MedicalRecord Then
                            '貸出物引渡し先状況情報を取得する
                            intIdx = cliCom.getIndexFromDataTable(pdtLendItem_Arg_Status, "ARG_STATUS_CD", datLORRIRIA_LENDITM.RECORD_ARG_STATUS_CD)
                            ' Handover names are looked up in the filtered handover master only
                            ' for paper charts.
                            If intIdx > -1 Then
                                ' The handover short name comes from column ARG_STATUS_RNM.
                                strARG_STATUS_RNM = pdtLendItem_Arg_Status.Rows(intIdx).Item("ARG_STATUS_RNM").ToString()
                            End If
                        End If

                        '貸出物保管場所情報を取得する
                        intIdx = cliCom.getIndexFromDataTable(pdtLendItem_KeepLct, "KEEPLCT_CD", datLORRIRIA_LENDITM.KEEPLCT_CD)
                        ' The storage lookup runs for every item type against the storage master
                        ' filtered in Load.
                        If intIdx > -1 Then
                            ' The storage short name comes from column KEEPLCT_RNM and is returned
                            ' to the owner in pRetData.
                            strKEEPLCT_RNM = pdtLendItem_KeepLct.Rows(intIdx).Item("KEEPLCT_RNM").ToString()
                        End If
                        ' Each item code has its own receipt write method, numbered like the enum:
                        ' 1 paper chart, 2 summary, 3 to 5 the other items.
                        Select Case penumLendItem_Cd
                            ' Paper charts write through updLendItm1.
                            Case (TELREMEX.clsConst.Enum_Lenditem.MedicalRecord)
                                '貸出更新(貸出物が診療録、受領の場合)
                                retCnt = cliLorriria_LendItm.updLendItm1(cliDB, datLORRIRIA_LENDITM)
                            ' Summaries write through updLendItm2.
                            Case (TELREMEX.clsConst.Enum_Lenditem.SUMMARY)
                                '貸出更新(貸出物がサマリー、受領の場合)
                                retCnt = cliLorriria_LendItm.updLendItm2(cliDB, datLORRIRIA_LENDITM)
                            ' Item 3 writes through updLendItm3.
                            Case (TELREMEX.clsConst.Enum_Lenditem.LendItem3)
                                '貸出更新(貸出物がその他1、受領の場合)
                                retCnt = cliLorriria_LendItm.updLendItm3(cliDB, datLORRIRIA_LENDITM)
                            ' Item 4 writes through updLendItm4.
                            Case (TELREMEX.clsConst.Enum_Lenditem.LendItem4)
                                '貸出更新(貸出物がその他2、受領の場合)
                                retCnt = cliLorriria_LendItm.updLendItm4(cliDB, datLORRIRIA_LENDITM)
                            ' Item 5 writes through updLendItm5.
                            Case (TELREMEX.clsConst.Enum_Lenditem.LendItem5)
                                '貸出更新(貸出物がその他3、受領の場合)
                                retCnt = cliLorriria_LendItm.updLendItm5(cliDB, datLORRIRIA_LENDITM)
                            Case Else
                        End Select
                        ' pRetData is built only after this commit and the end of the Using block,
                        ' so the owner never receives data for a rolled-back write.
                        .ctlTran(clsDB.Enum_TranMode.Commit, False)
                    Catch sqlex As SqlException

                        ' The rollback guard matches the one in the attending-doctor handler.
                        If cliDB.statTran() = True Then
                            ' The rollback runs through the same cliDB connection.
                            .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        ' SQL errors are reported here before the rethrow.
                        ErrorProc(sqlex, True)
                        ' The exception is rethrown after rollback so the caller does not treat a
                        ' failed write as success.
                        Throw
                    Catch ex As Exception
                        'ロールバック
                        If cliDB.statTran() = True Then
                            ' Other failures get the same guarded rollback.
                            .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        ' Non-SQL exceptions are not reported here. They are rethrown to updProc,
                        ' whose Catch reports them.
                        Throw
                    End Try
                End With
            End Using
            'プロパティに値を設定する"
            pRetData = New datLENDITM()
            'Mode
            pRetData.enumMode = penumMode
            '患者番号
            pRetData.PATIENT_NO = datLORRIRIA_LENDITM.PATIENT_NO
            '入院歴番号
            pRetData.HSP_HISTORY_NO = datLORRIRIA_LENDITM.HSP_HISTORY_NO
            '科歴番号
            pRetData.CH_NO = datLORRIRIA_LENDITM.CH_NO
            'サマリー区分
            pRetData.LENDITEM_CD = penumLendItem_Cd
            '数
            pRetData.CNT = datLORRIRIA_LENDITM.COUNT
            '管理状況コード
            pRetData.MNGSTATUS_CD = datLORRIRIA_LENDITM.MNGSTATUS_CD
            '管理状況略称
            pRetData.MNGSTATUS_RNM = strMNGSTATUS1_RNM
            '引渡し先コード
            pRetData.ARG_STATUS_CD = datLORRIRIA_LENDITM.RECORD_ARG_STATUS_CD
            '引渡し先略称
            pRetData.ARG_STATUS_RNM = strARG_STATUS_RNM
            '保管場所コード
            pRetData.KEEPLCT_CD = datLORRIRIA_LENDITM.KEEPLCT_CD
            '保管場所略称
            pRetData.KEEPLCT_RNM = strKEEPLCT_RNM
            '受領日
            pRetData.RECEIPT_DT = datLORRIRIA_LENDITM.RECEIPT_DT
            '更新選択フラグ
            pRetData.SELECTUPDATE = False
            '貸出履歴クラス
            pRetData.clsLEND = Nothing

            ' SELECTUPDATE False on this path, and True in updUpdate, tell the owner which write
            ' method produced the data. clsLEND is always Nothing here.
            Return True

        Catch ex As Exception
            ' The Finally block below clears the data object on success, on the False returns and
            ' on this rethrow.
            Throw

        Finally
            'クラス変数の後処理
            'データクラスの後処理
            datLORRIRIA_LENDITM = Nothing
        End Try
    End Function
#End Region

#Region "更新処理(更新)"
    ''' <summary>
    ''' 更新処理(更新)
    ''' </summary>
    Private Function updUpdate() As Boolean

        ' updUpdate follows the same steps as updRecept but has no duplicate-receipt check. It
        ' leaves COUNT unset when empty, writes through updVarLendItm and marks pRetData with
        ' SELECTUPDATE True.
        log(clsSysMst.logLevel.NRM, "updUpdate", C_TEXT_UPDATE)

        ' Unlike updRecept, the data object is declared inside the Try and no Finally clears it.
        Try
            ' A new data object is created for every call, so no field carries over from an
            ' earlier update.
            Dim datLORRIRIA_LENDITM As New datLORRIRIA_LENDITM()
            Dim intHsp_History_No As Integer = 0
            Dim intCh_No As Integer = 0
            Dim intIdx As Integer
            Dim strMNGSTATUS1_RNM As String = Nothing
            Dim strARG_STATUS_RNM As String = Nothing
            Dim strKEEPLCT_RNM As String = Nothing

            ' The connection and transaction are scoped to this Using block, so cliDB is disposed
            ' on every exit, including the early Return False.
            Using cliDB As New clsDB(ctlConfigData, False)
                With cliDB
                    Try
                        ' The transaction covers both the existence select and the update.
                        .ctlTran(clsDB.Enum_TranMode.Begin, False)
                        ' execQuery fills this list with one CHK object per returned row.
                        Dim cliPARAMLIST As New ArrayList

                        'Selectクエリ作成(更新の場合)
                        Dim strSQL As String = "SELECT " _
                                               & " PATIENT_NO, " _
                                               & " HSP_HISTORY_NO, " _
                                               & " CH_NO, " _
                                               & " CASE WHEN RECORD_RECEIPT_DT IS NULL " _
                                               & "  THEN '' " _
                                               & "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " _
                                               & " END AS RECORD_RECEIPT_DT, " _
                                               & " RECORD_MNGSTATUS_CD, " _
                                               & " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " _
                                               & "  THEN '' " _
                                               & "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " _
                                               & " END AS SUMMARY_RECEIPT_DT, " _
                                               & " SUMMARY_MNGSTATUS_CD, " _
                                               & " CASE WHEN OTHER1_RECEIPT_DT IS NULL " _
                                               & "  THEN '' " _
                                               & "  ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " _
                                               & " END AS OTHER1_RECEIPT_DT, " _
                                               & " OTHER1_MNGSTATUS_CD, " _
                                               & " CASE WHEN OTHER2_RECEIPT_DT IS NULL " _
                                               & "  THEN '' " _
                                               & "  ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " _
                                               & " END AS OTHER2_RECEIPT_DT, " _
                                               & " OTHER2_MNGSTATUS_CD, " _
                                               & " CASE WHEN OTHER3_RECEIPT_DT IS NULL " _
                                               & "  THEN '' " _
                                               & "  ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " _
                                               & " END AS OTHER3_RECEIPT_DT, " _
                                               & " OTHER3_MNGSTATUS_CD " _
                                               & "FROM LORRIRIA_LENDITM" _
                                               & " WHERE PATIENT_NO = @PATIENT_NO" _
                                               & "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                                               & "  AND CH_NO = @CH_NO"

                        ' The same query as the receipt path is used, but here only the existence
                        ' of a row matters. The receipt dates are not read.
                        .setSQL(strSQL, False)

                        ' The patient number is bound as an NVarChar parameter, the same as in
                        ' updRecept.
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PATIENT_NO", pstrPatient_No) '患者番号

                        ' The stay number goes through the same master mapping as in updRecept, so
                        ' both paths address the same row.
                        intHsp_History_No = cliMtm_LendItem.getHsp_History_No(parLendItem, penumLendItem_Cd, piHsp_History_No)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        ' The mapped stay number is passed as text for a dbInt parameter.
                        .setVal("@HSP_HISTORY_NO", intHsp_History_No.ToString()) '入退院歴番号

                        ' The department-history number is mapped with the item code, the same as
                        ' in the receipt path.
                        intCh_No = cliMtm_LendItem.getCh_No(parLendItem, penumLendItem_Cd, piCh_No)
                        .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        ' The mapped department-history number is passed as text.
                        .setVal("@CH_NO", intCh_No.ToString) '科歴番号

                        ' The select runs inside the open transaction.
                        Dim retCnt As Integer = .execQuery(GetType(datLORRIRIA_LENDITM_CHK), cliPARAMLIST, True)

                        ' An empty result is the only case in which updUpdate returns False.
                        If cliPARAMLIST.Count <= 0 Then
                            ' The message matches the receipt path's missing-row message.
                            showMsg("E0015", C_MSG_LENDITM, Nothing)

                            Return False
                        End If

                        'パラメータクラスに値を設定する
                        datLORRIRIA_LENDITM.PATIENT_NO = pstrPatient_No
                        ' The mapped stay number is stored so the update key matches the select
                        ' key.
                        datLORRIRIA_LENDITM.HSP_HISTORY_NO = intHsp_History_No
                        ' The mapped department-history number is stored for the update and for
                        ' pRetData.
                        datLORRIRIA_LENDITM.CH_NO = intCh_No
                        ' Unlike the receipt path, an empty count leaves COUNT unset rather than
                        ' substituting "0".
                        If Not String.IsNullOrEmpty(nud009BRIVIVEL080F020.Text) Then
                            ' An empty count leaves COUNT at whatever default the data class has.
                            datLORRIRIA_LENDITM.COUNT = nud009BRIVIVEL080F020.Text
                        End If
                        ' Load cleared the date control in update mode, so an untouched date gives
                        ' the control's cleared text.
                        datLORRIRIA_LENDITM.RECEIPT_DT = dte007BRIVIVEL080F020.Text
                        ' Combos cleared in Load give empty text if the user left them untouched.
                        datLORRIRIA_LENDITM.KEEPLCT_CD = cmb014BRIVIVEL080F020.Text
                        ' The status code comes from the combo text, the same as in the receipt
                        ' path.
                        datLORRIRIA_LENDITM.MNGSTATUS_CD = cmb011BRIVIVEL080F020.Text
                        '貸出物を元に貸出物ごとの項目更新を行う
                        If penumLendItem_Cd = Enum_Lenditem.MedicalRecord Then
                            ' As in the receipt path, handover and recipient are set only for
                            ' paper charts.
                            datLORRIRIA_LENDITM.RECORD_ARG_STATUS_CD = cmb017BRIVIVEL080F020.Text
                            ' The recipient code is the recipient combo's text, which Load cleared
                            ' in update mode.
                            datLORRIRIA_LENDITM.RECORD_RECIPIENT_CD = cmb020BRIVIVEL080F020.Text
                        ElseIf penumLendItem_Cd = Enum_Lenditem.SUMMARY Then
                            ' The summary author is set only for summaries. In update mode Load
                            ' does not clear it.
                            datLORRIRIA_LENDITM.SUMMARY_MAKER_CD = cmb023BRIVIVEL080F020.Text
                            ' The approval date is the date control's text.
                            datLORRIRIA_LENDITM.SUMMARY_APPROVAL_DT = dte027BRIVIVEL080F020.Text
                        End If
                        ' The old barcode is sent for every item here too.
                        datLORRIRIA_LENDITM.OLD_BARCODE = txt029BRIVIVEL080F020.Text                                              '旧バー値
                        ' The last-update user is the logged-in user id.
                        datLORRIRIA_LENDITM.LASTUPDUSER_CD = _userID

                        '貸出物管理状況情報を取得する
                        intIdx = cliCom.getIndexFromDataTable(pdtLendItem_MngStatus, "MNGSTATUS_CD", datLORRIRIA_LENDITM.MNGSTATUS_CD)
                        ' A code not found in the filtered status master leaves the short name
                        ' Nothing.
                        If intIdx > -1 Then
                            ' The status short name comes from column MNGSTATUS1_RNM, the same
                            ' column as in updRecept.
                            strMNGSTATUS1_RNM = pdtLendItem_MngStatus.Rows(intIdx).Item("MNGSTATUS1_RNM").ToString()
                        End If
                        '貸出物が診療録である場合
                        If penumLendItem_Cd = Enum_Lenditem.MedicalRecord Then
                            '貸出物引渡し先状況情報を取得する
                            intIdx = cliCom.getIndexFromDataTable(pdtLendItem_Arg_Status, "ARG_STATUS_CD", datLORRIRIA_LENDITM.RECORD_ARG_STATUS_CD)
                            ' The handover name is looked up for paper charts only.
                            If intIdx > -1 Then
                                ' The handover short name comes from column ARG_STATUS_RNM.
                                strARG_STATUS_RNM = pdtLendItem_Arg_Status.Rows(intIdx).Item("ARG_STATUS_RNM").ToString()
                            End If
                        End If

                        '貸出物保管場所情報を取得する
                        intIdx = cliCom.getIndexFromDataTable(pdtLendItem_KeepLct, "KEEPLCT_CD", datLORRIRIA_LENDITM.KEEPLCT_CD)
                        ' The storage lookup uses the same filtered master as the receipt path.
                        If intIdx > -1 Then
                            ' The storage short name comes from column KEEPLCT_RNM.
                            strKEEPLCT_RNM = pdtLendItem_KeepLct.Rows(intIdx).Item("KEEPLCT_RNM").ToString()
                        End If
                        ' The update write methods are numbered the same way as the receipt ones:
                        ' 1 paper chart, 2 summary, 3 to 5 the other items.
                        Select Case penumLendItem_Cd
                            ' Paper charts update through updVarLendItm1.
                            Case (TELREMEX.clsConst.Enum_Lenditem.MedicalRecord)
                                '貸出更新(貸出物が診療録、更新の場合)
                                retCnt = cliLorriria_LendItm.updVarLendItm1(cliDB, datLORRIRIA_LENDITM)
                            ' Summaries update through updVarLendItm2.
                            Case (TELREMEX.clsConst.Enum_Lenditem.SUMMARY)
                                '貸出更新(貸出物がサマリー、更新の場合)
                                retCnt = cliLorriria_LendItm.updVarLendItm2(cliDB, datLORRIRIA_LENDITM)
                            ' Item 3 updates through updVarLendItm3.
                            Case (TELREMEX.clsConst.Enum_Lenditem.LendItem3)
                                '貸出更新(貸出物がその他1、更新の場合)
                                retCnt = cliLorriria_LendItm.updVarLendItm3(cliDB, datLORRIRIA_LENDITM)
                            ' Item 4 updates through updVarLendItm4.
                            Case (TELREMEX.clsConst.Enum_Lenditem.LendItem4)
                                '貸出更新(貸出物がその他2、更新の場合)
                                retCnt = cliLorriria_LendItm.updVarLendItm4(cliDB, datLORRIRIA_LENDITM)
                            ' Item 5 updates through updVarLendItm5.
                            Case (TELREMEX.clsConst.Enum_Lenditem.LendItem5)
                                '貸出更新(貸出物がその他3、更新の場合)
                                retCnt = cliLorriria_LendItm.updVarLendItm5(cliDB, datLORRIRIA_LENDITM)
                            Case Else
                        End Select
                        ' The commit comes before pRetData is built, as on the receipt path.
                        .ctlTran(clsDB.Enum_TranMode.Commit, False)
                    Catch sqlex As SqlException

                        ' This uses the same guarded rollback as elsewhere in this form.
                        If cliDB.statTran() = True Then
                            .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        ' SQL errors are reported here, then rethrown.
                        ErrorProc(sqlex, True)
                        ' The rethrow means updProc does not set OK after a failed write.
                        Throw
                    Catch ex As Exception
                        'ロールバック
                        If cliDB.statTran() = True Then
                            ' Non-SQL failures get the same guarded rollback.
                            .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        ' Non-SQL exceptions are rethrown to updProc, which reports them.
                        Throw
                    End Try
                End With
            End Using
            'プロパティに値を設定する"
            pRetData = New datLENDITM()
            'Mode
            pRetData.enumMode = penumMode
            '患者番号
            pRetData.PATIENT_NO = datLORRIRIA_LENDITM.PATIENT_NO
            '入院歴番号
            pRetData.HSP_HISTORY_NO = datLORRIRIA_LENDITM.HSP_HISTORY_NO
            '科歴番号
            pRetData.CH_NO = datLORRIRIA_LENDITM.CH_NO
            'サマリー区分
            pRetData.LENDITEM_CD = penumLendItem_Cd
            '数
            pRetData.CNT = datLORRIRIA_LENDITM.COUNT
            '管理状況コード
            pRetData.MNGSTATUS_CD = datLORRIRIA_LENDITM.MNGSTATUS_CD
            '管理状況略称
            pRetData.MNGSTATUS_RNM = strMNGSTATUS1_RNM
            '引渡し先状況コード
            pRetData.ARG_STATUS_CD = datLORRIRIA_LENDITM.RECORD_ARG_STATUS_CD
            '引渡し先状況略称
            pRetData.ARG_STATUS_RNM = strARG_STATUS_RNM
            '保管場所コード
            pRetData.KEEPLCT_CD = datLORRIRIA_LENDITM.KEEPLCT_CD
            '保管場所略称
            pRetData.KEEPLCT_RNM = strKEEPLCT_RNM
            '受領日
            pRetData.RECEIPT_DT = datLORRIRIA_LENDITM.RECEIPT_DT
            '更新選択フラグ
            pRetData.SELECTUPDATE = True
            '貸出履歴クラス
            pRetData.clsLEND = Nothing

            ' SELECTUPDATE True marks data produced by the update write methods.
            Return True

        Catch ex As Exception
            ' Errors raised before the transaction, for example when the data object is created,
            ' also go to updProc.
            Throw
        End Try
    End Function
#End Region

#Region "コントロール設定処理"
    ''' <summary>
    ''' コントロール設定処理
    ''' </summary>
    ''' <remarks>モードにより画面タイトル、テキスト、ボタン名を切り分ける</remarks>
    Private Sub setControl()

        ' setControl is called from Load after the combos are bound and before the mode-specific
        ' defaults are set, so the defaults land on controls that are already hidden or shown.
        log(clsSysMst.logLevel.NRM, "setControl", "コントロール設定処理")

        ' Errors here are reported but not rethrown, so Load goes on with the rest of its setup.
        Try
            'モードにより画面タイトル、テキスト、ボタン名を切り分ける
            Select Case penumMode
                ' The mode decides the title, the F7 caption and whether the blank-update choice
                ' is shown. That choice only exists in update mode.
                Case BRIVIVEL080F010.Enum_Mode.RECEIPT      '貸出受領
                    ' Title is the in-screen heading and Me.Text is the window caption. Both
                    ' change with the mode.
                    Title = C_TITLE_RECEIPT
                    Me.Text = C_TEXT_RECEIPT
                    ' The F7 button caption says either receipt or update, and the F7 key runs the
                    ' same updProc.
                    btn004BRIVIVEL000F010.Text = C_BTN_RECEIPT
                    ' The blank-update label is hidden in receipt mode.
                    lbl001BRIVIVEL080F020.Visible = False            '空白更新
                    ' Hiding the group hides rdo004, which updProc reads only in update mode
                    ' anyway.
                    grp002BRIVIVEL080F020.Visible = False           '空白更新する・しない
                Case BRIVIVEL080F010.Enum_Mode.UPDATE
                    ' Update mode uses the update title.
                    Title = C_TITLE_UPDATE
                    Me.Text = C_TEXT_UPDATE
                    ' The F7 button caption changes to update.
                    btn004BRIVIVEL000F010.Text = C_BTN_UPDATE
                    ' The blank-update choice is shown only in update mode.
                    lbl001BRIVIVEL080F020.Visible = True
                    ' Showing the group lets the user choose rdo004, which routes the entry
                    ' through updRecept.
                    grp002BRIVIVEL080F020.Visible = True
            End Select

            '受領の時必須色に変える
            If penumMode = BRIVIVEL080F010.Enum_Mode.RECEIPT Then
                ' The three coloured labels match the three fields chkInput requires in receipt
                ' mode: receipt date, count and status.
                lbl006BRIVIVEL080F020.ForeColor = CST_REQUIRED_COLOR
                ' This is the count label.
                lbl008BRIVIVEL080F020.ForeColor = CST_REQUIRED_COLOR
                ' This is the status label.
                lbl010BRIVIVEL080F020.ForeColor = CST_REQUIRED_COLOR
            End If
            '貸出物を元にコントロールの表示切替を行う
            Select Case penumLendItem_Cd
                ' Paper charts hide the author, attending-doctor and approval-date controls.
                ' Summaries hide the recipient and handover controls. The other items hide both
                ' sets.
                Case (TELREMEX.clsConst.Enum_Lenditem.MedicalRecord)
                    ','診療録'
                    btn022BRIVIVEL080F020.Visible = False
                    ' Paper charts hide the summary author combo, so ValidateChildren skips it.
                    cmb023BRIVIVEL080F020.Visible = False
                    ' This label goes with the author combo.
                    lbl024BRIVIVEL080F020.Visible = False
                    ' The attending-doctor button is hidden for paper charts. Load sets it up only
                    ' for summaries.
                    btn025BRIVIVEL080F020.Visible = False
                    ' This label goes with the approval date.
                    lbl026BRIVIVEL080F020.Visible = False
                    ' The summary approval date is hidden for paper charts.
                    dte027BRIVIVEL080F020.Visible = False
                Case (TELREMEX.clsConst.Enum_Lenditem.SUMMARY)
                    ','サマリー'
                    btn019BRIVIVEL080F020.Visible = False
                    ' Summaries hide the recipient combo, although its field is still declared.
                    cmb020BRIVIVEL080F020.Visible = False
                    ' This label goes with the recipient combo.
                    lbl021BRIVIVEL080F020.Visible = False
                    ' This label goes with the handover combo.
                    lbl016BRIVIVEL080F020.Visible = False
                    ' The handover combo is hidden for summaries and is never bound for them in
                    ' Load.
                    cmb017BRIVIVEL080F020.Visible = False
                    ' This label goes with the handover combo.
                    lbl018BRIVIVEL080F020.Visible = False
                Case (TELREMEX.clsConst.Enum_Lenditem.LendItem3), (TELREMEX.clsConst.Enum_Lenditem.LendItem4), (TELREMEX.clsConst.Enum_Lenditem.LendItem5)
                    ','その他'
                    lbl016BRIVIVEL080F020.Visible = False
                    ' Items 3 to 5 hide every item-specific control, leaving only date, count,
                    ' status, storage and the old barcode.
                    cmb017BRIVIVEL080F020.Visible = False
                    ' The handover label is hidden for items 3 to 5.
                    lbl018BRIVIVEL080F020.Visible = False
                    ' The recipient search button is hidden for items 3 to 5.
                    btn019BRIVIVEL080F020.Visible = False
                    ' The recipient combo is hidden for items 3 to 5.
                    cmb020BRIVIVEL080F020.Visible = False
                    ' The recipient label is hidden for items 3 to 5.
                    lbl021BRIVIVEL080F020.Visible = False
                    ' The author search button is hidden for items 3 to 5.
                    btn022BRIVIVEL080F020.Visible = False
                    ' The author combo is hidden for items 3 to 5.
                    cmb023BRIVIVEL080F020.Visible = False
                    ' The author label is hidden for items 3 to 5.
                    lbl024BRIVIVEL080F020.Visible = False
                    ' The attending-doctor button is hidden for items 3 to 5.
                    btn025BRIVIVEL080F020.Visible = False
                    ' The approval-date label is hidden for items 3 to 5.
                    lbl026BRIVIVEL080F020.Visible = False
                    ' The approval-date control is hidden for items 3 to 5.
                    dte027BRIVIVEL080F020.Visible = False
                Case Else
            End Select

            '更新可(ReadOnly)の場合
            If penumUpdateMode = BRIVIVEL080F010.Enum_UpdateMode.ReadOnlyMode Then
                ' Read-only mode hides the confirm button and locks every input below. It leaves
                ' visibility set by the item code as it is.
                btn004BRIVIVEL000F010.Visible = False
                ' CanInput False locks the receipt date.
                dte007BRIVIVEL080F020.CanInput = False '受領日
                nud009BRIVIVEL080F020.CanInput = False '数
                cmb011BRIVIVEL080F020.CanInput = False '管理状況
                cmb014BRIVIVEL080F020.CanInput = False '保管場所
                cmb017BRIVIVEL080F020.CanInput = False '引渡先
                cmb020BRIVIVEL080F020.CanInput = False '受領者
                ' The author combo is locked even for items that already hid it.
                cmb023BRIVIVEL080F020.CanInput = False '作成者
                dte027BRIVIVEL080F020.CanInput = False 'サマリー承認日
                ' The search buttons are locked as well, so no staff form can write into the
                ' locked combos.
                btn019BRIVIVEL080F020.CanInput = False '受領者
                btn022BRIVIVEL080F020.CanInput = False '作成者
                ' Load's summary block may later change this button's caption but never sets
                ' Visible to True.
                btn025BRIVIVEL080F020.Visible = False '代表医師より
            End If

        Catch ex As Exception
            ' The failure is reported, and controls set before the error keep their state.
            ErrorProc(ex, True)

        End Try

    End Sub
#End Region

#End Region

#Region "F7キー処理"
    ''' <summary>
    ''' The F7 key runs the same updProc as the confirm button but does not switch the cursor.
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean
        ' This log entry is debug level, like the button handlers.
        log(clsSysMst.logLevel.DBG, "F7KeyProc", "F7キー処理")

        ' Exceptions are rethrown to the base class caller.
        Try
            '更新処理
            If Not updProc() Then
                ' A failed input check or a reported exception leaves the form open.
                Return False
            End If
            ' EndProc runs after success and after a handled failure that set CANSEL, the same as
            ' the confirm button.
            EndProc()
            ' False is returned on both paths. The base class that calls this override interprets
            ' the value.
            Return False
        Catch ex As Exception
            ' The exception is passed on to the base class.
            Throw
        End Try
    End Function
#End Region

#Region "F12キー処理"
    ''' <summary>
    ''' F12 cancels the same way as the close button.
    ''' </summary>
    Public Overrides Function F12KeyProc() As Boolean
        ' This log entry is debug level.
        log(clsSysMst.logLevel.DBG, "F12KeyProc", "F12キー処理")
        ' Exceptions are rethrown to the caller.
        Try
            ' F12 cancels the same way as the close button.
            pRetFormValue = Enum_FormReturn.CANSEL
            ' No database work is involved, so EndProc can run straight away.
            EndProc()
        Catch ex As Exception
            ' The exception is passed on to the caller.
            Throw
        End Try

        ' False is returned after the Try, the same value F7 returns.
        Return False
    End Function
#End Region

#Region "職員検索処理"
    ''' <summary>
    ''' F1 opens BRIVIVEL030F010 for the focused combo with eIns mode and the combo's DoctorFlg. It
    ''' then defers to the base implementation.
    ''' </summary>
    Public Overrides Function StaffFormProc() As Boolean
        ' This log entry is debug level.
        log(clsSysMst.logLevel.DBG, "StaffFormProc", "職員検索処理（F1）")

        Try
            ' F1 assumes the focused control is a BT_MultiComboBox. Any other focused control
            ' makes the cast throw, and the exception is rethrown. The linked label's name is
            ' passed along with the control so the search form fills both.
            nextForm(New BRIVIVEL030F010(Me.ActiveControl.Name, CType(Me.ActiveControl, TELREMEX.BT_MultiComboBox).LinkControl, BRIVIVEL030F010.Enum_ExeMode.eIns, CType(Me.ActiveControl, TELREMEX.BT_MultiComboBox).DoctorFlg))

            ' nextForm runs first, then the base StaffFormProc, whose result is returned.
            Return MyBase.StaffFormProc()

        Catch ex As Exception
            ' The exception, including a failed cast, is passed on to the caller.
            Throw
        End Try

    End Function
#End Region

End Class
