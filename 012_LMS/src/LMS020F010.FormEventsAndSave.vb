' Runs the management-item master screen: setting it up, handling its events, and saving it. Load
' fills the combo boxes and the grid from the item and group data tables and from clsConst lists,
' and resets the working fields. Closing disposes those tables and clears the shared references.
' Saving goes through ChkData, which gathers errors with addErrList and opens the error form if
' there are any, then writes the record and the optional related-master copy in one transaction.
' The snapshot fields MngItem_tmp, Div1_Nm_tmp and Div2_Nm_tmp hold the values last seen, so later
' events and checks can tell whether the user changed them.
Imports BRIVIVEL
Imports TELREMEX

Partial Public Class LMS020F010
    Inherits LMS000F010

#Region "変数定義"

#End Region

    ''' <summary>
    ''' InitializeComponent must run here, before Load, because Load binds and reads the designer
    ''' controls it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region " フォームイベント "

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LMS020F010_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Stops at once if the form has already been disposed, so none of the setup below touches
        ' released controls.
        If (Me.IsDisposed) Then Exit Sub
        log(clsSysMst.logLevel.DBG, "LMS020F010_Load", "管理物マスタ画面＿初期設定 Start")

        Try
            '前フォームの設定(自動設定を上書きしたい場合はここに記述)
            pFrm = Me.Owner

            'フォームのGridStyleインスタンス作成
            cliGridStyle = New clsGridStyle
            ' The grid style object is kept in cliGridStyle for the form's lifetime, and the
            ' closing handler clears it.
            cliGridStyle.setGridHeight(dgv101LMS020F010)

            'フォーム全体で利用するクラスのインスタンス(フォームに対しての単一のインスタンス)
            m_cliLTM_MNGITEM = New clsLTM_MNGITEM()
            ' The copy-source combo shows the item code, with the name as its extended display,
            ' and its value is the code. The table stays in m_dtMngItem so the closing handler can
            ' dispose it.
            cmb119LMS020F010.DisplayMember = "MNGITEM_CD"
            cmb119LMS020F010.DisplayMemberEx = "MNGITEM_NM"
            cmb119LMS020F010.ValueMember = "MNGITEM_CD"
            m_dtMngItem = m_cliLTM_MNGITEM.getAllMngItem()
            cmb119LMS020F010.DataSource = m_dtMngItem
            cmb119LMS020F010.setDropDownWidth()

            'フォーム全体で利用するクラスのインスタンス
            m_cliLTM_MNGITEM_GRP = New clsLTM_MNGITEM_GRP()
            ' Starts empty; the group button stores the group combo's current text here before it
            ' opens the group form.
            MngItemGrp_tmp = String.Empty
            cmb122LMS020F010.DisplayMember = "MNGITEM_GRP_CD"
            cmb122LMS020F010.DisplayMemberEx = "MNGITEM_GRP_NM"
            cmb122LMS020F010.ValueMember = "MNGITEM_GRP_CD"
            m_dtMngItemGrp = m_cliLTM_MNGITEM_GRP.getAllMngItemGrp()
            cmb122LMS020F010.DataSource = m_dtMngItemGrp
            cmb122LMS020F010.setDropDownWidth()

            ' 管理物詳細データ作成
            datLtm_Mngitem = New datLTM_MNGITEM_OneRec

            ' The patient-number settings start as the string "0" and the numbers 0. The
            ' detail-settings button copies them into datLtm_Mngitem before it opens the detail
            ' form.
            rPatinetNoSetFlg = CStr(0)
            rPatinetNoStaPos = 0
            rPatinetNoDigits = 0
            rDupliCationChkFlg = CStr(0)

            ByoRekiTitle_tmp = String.Empty
            ByoRekiTitleRnm_tmp = String.Empty
            ' Starts disabled; the Validated handlers of the two item-number name boxes call
            ' setDetailBtnEnabled, which decides when it becomes usable.
            btn124LMS020F010.Enabled = False

            cmb102LMS020F010.DisplayMember = "DIVTYPE_CD"
            cmb102LMS020F010.DisplayMemberEx = "DIVTYPE_NM"
            cmb102LMS020F010.ValueMember = "DIVTYPE_CD"

            ' Each division-type combo gets its own table from a separate getDivType call. Setting
            ' Text to Nothing leaves no value shown on first display.
            cmb102LMS020F010.DataSource = clsConst.getDivType()
            cmb102LMS020F010.Text = Nothing
            cmb102LMS020F010.setDropDownWidth()

            cmb104LMS020F010.DisplayMember = "DIVTYPE_CD"
            cmb104LMS020F010.DisplayMemberEx = "DIVTYPE_NM"
            cmb104LMS020F010.ValueMember = "DIVTYPE_CD"

            cmb104LMS020F010.DataSource = clsConst.getDivType()
            cmb104LMS020F010.Text = Nothing
            cmb104LMS020F010.setDropDownWidth()

            'コンボボックスの設定
            cmb099LMS020F010.DisplayMember = "FIXED_CD"
            cmb099LMS020F010.ValueMember = "FIXED_CD"
            ' The fixed-code combo shows and stores FIXED_CD. ChkData compares its Text with "1"
            ' in the fixed-code uniqueness check.
            cmb099LMS020F010.DataSource = clsConst.getMngItemFix1()
            cmb099LMS020F010.setDropDownWidth()

            '初期表示で管理物マスタをセットする
            dgv101LMS020F010.AutoGenerateColumns = False
            ' With AutoGenerateColumns off, only the columns defined in the designer appear,
            ' whatever columns the returned source carries.
            dgv101LMS020F010.DataSource = getAllMngItem()

            ' Labelの背景色を標準色に戻す
            lbl094LMS020F010.BackColor = System.Drawing.SystemColors.Control

            ' In WinForms, freezing a column also freezes every column to its left. Indexes 0 to 2
            ' therefore stay in place when the grid scrolls sideways.
            dgv101LMS020F010.Columns(2).Frozen = True

            ' Colours depend on the bound rows, so ColorSet runs here after binding and runs again
            ' after sorting and after each save.
            ColorSet()

            Div1_Nm_tmp = String.Empty
            Div2_Nm_tmp = String.Empty

            ' Sets the report id used by this screen.
            pRepId = clsReportMastFunc.Enum_ReportId.eLMS020R010
        Catch ex As Exception
            ' Any setup failure is shown through ErrorProc and then passed to CancelProc.
            ErrorProc(ex, True)
            CancelProc()
        End Try

    End Sub

    ''' <summary>
    ''' フォーム終了時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LMS020F010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(clsSysMst.logLevel.DBG, "LMS020F010_FormClosing", "管理物マスタ画面＿閉じる Start")

        Try
            '戻る・終了ボタン時の印字処理
            setCloseFlg()
            '前フォームのキー情報クリア
            pFrm.backForm(False)

            ' Each table is disposed only if Load got far enough to create it, so a failed Load
            ' does not cause a null error here.
            If Not m_dtMngItem Is Nothing Then
                m_dtMngItem.Dispose()
            End If
            If Not m_dtMngItemGrp Is Nothing Then
                m_dtMngItemGrp.Dispose()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            ' The Finally block clears every shared reference, even if the owner call or a Dispose
            ' throws. Because of this, the form can't be reused after it closes.
            pFrm = Nothing
            MngItem_tmp = Nothing
            dgv101LMS020F010.DataSource = Nothing
            cliGridStyle = Nothing
            m_dtMngItem = Nothing
            m_dtMngItemGrp = Nothing
            frmLMS020F020 = Nothing
            datLtm_Mngitem = Nothing
            frmLMS020F030 = Nothing

        End Try

    End Sub

#End Region

#Region " ボタンイベント "

    Private Sub btn006LMS000F010_Click(sender As System.Object, e As System.EventArgs) Handles btn006LMS000F010.Click

        log(clsSysMst.logLevel.DBG, "btn006LMS000F010_Click", "保存ボタンクリック Start")

        Try
            ' UpdProc rethrows anything it can't handle, so all save errors are reported here
            ' through ErrorProc.
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 【ボタンイベント】削除ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn007LMS000F010_Click(sender As System.Object, e As System.EventArgs) Handles btn007LMS000F010.Click

        log(clsSysMst.logLevel.DBG, "btn007LMS000F010_Click", "削除ボタンクリック Start")

        Try
            ' Any exception from the delete path is reported through ErrorProc instead of escaping
            ' the event.
            DelProc()
        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 【イベント】管理物一覧データグリッドビュー(dataGridView)ダブルクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv101LMS020F010_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv101LMS020F010.CellDoubleClick

        log(clsSysMst.logLevel.DBG, "dgv090LMS020F010_CellDoubleClick", "管理物一覧データグリッドダブルクリック Start")

        Try
            ' ヘッダー以外の行の時のみ
            If Not (e.RowIndex > -1) OrElse e.ColumnIndex < 0 Then Exit Sub

            ' Reached only for a data cell. Header clicks give a row or column index of -1 and
            ' leave before this point.
            SelLTM_MNGITEM()

            setCopySourceMngItemCmb_Enabled()

            ' The code snapshot is refreshed after the record loads. The next Validated on the
            ' code box then sees no change and does not reset the fields that were just loaded.
            MngItem_tmp = txt004LMS020F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' 【ボタンイベント】色セット　色コードボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn093LMS020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn093LMS020F010.Click

        log(clsSysMst.logLevel.DBG, "btn083LMS020F010_Click", "色コードボタンクリック Start")

        Try
            ' Using disposes the dialog. The dialog opens on the label's current colour, and
            ' Cancel leaves that colour unchanged.
            Using dialog As New ColorDialog()
                ''この値を設定すると、初期表示される色を指定できる
                dialog.Color = lbl094LMS020F010.BackColor

                If dialog.ShowDialog() = DialogResult.OK Then
                    lbl094LMS020F010.BackColor = dialog.Color
                End If
                ' Under Mono without a window manager the closed dialog leaves the keys with no window
                Me.ActiveControl?.Focus()
            End Using

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 【ボタンイベント】管理物マスタグループを押下した場合、フォームが起動する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn121LMS020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn121LMS020F010.Click

        log(clsSysMst.logLevel.DBG, "btn121LMS020F010_Click", "グループボタンクリック Start")

        Try
            ' The group text is recorded before the group form opens, and a fresh form instance is
            ' created on every click.
            MngItemGrp_tmp = cmb122LMS020F010.Text

            frmLMS020F020 = Nothing
            frmLMS020F020 = New LMS020F020

            nextForm(frmLMS020F020)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 【コンボボックスイベント】複写元コンボ変更
    ''' </summary>
    ''' <param name="sender">Object型：オブジェクト自身</param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub cmb119LMS020F010_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb119LMS020F010.SelectedIndexChanged

        ' Both branches log at DBG level, whether or not the combo can take focus, so user
        ' changes and changes made from code log alike.
        If cmb119LMS020F010.CanFocus Then

            log(clsSysMst.logLevel.DBG, "cmb119LMS020F010_SelectedIndexChanged", "複写元コンボボックス変更")
        Else

            log(clsSysMst.logLevel.DBG, "cmb119LMS020F010_SelectedIndexChanged", "複写元コンボボックス変更")
        End If

        Try
            ' Layout is suspended while inputs may be reset, and resumed in Finally, so a failure
            ' can't leave the form's layout suspended.
            Me.SuspendLayout()

            'ユーザー選択なら
            If cmb119LMS020F010.SelectedIndex > 0 Then
                '情報の初期設定をtrueに

                setInput(True)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.ResumeLayout()
        End Try

    End Sub

    ''' <summary>
    ''' Opens the detail-settings form with a snapshot of the current code, division titles and
    ''' patient-number settings.
    ''' </summary>
    Private Sub btn124LMS020F010_Click(sender As System.Object, e As System.EventArgs) Handles btn124LMS020F010.Click

        log(clsSysMst.logLevel.DBG, "btn124LMS020F010_Click", "詳細設定ボタンクリック Start")

        Try

            ' All of these are written into the one shared datLtm_Mngitem object before it goes to
            ' LMS020F030. The detail form therefore always starts from the screen's current
            ' values.
            datLtm_Mngitem.MNGITEM_CD = txt004LMS020F010.Text
            datLtm_Mngitem.DIV1TITLE = txt011LMS020F010.Text
            datLtm_Mngitem.DIV2TITLE = txt020LMS020F010.Text
            datLtm_Mngitem.PATIENT_NO_SET_FLG = rPatinetNoSetFlg
            datLtm_Mngitem.PATIENT_NO_STA_POS = rPatinetNoStaPos
            datLtm_Mngitem.PATIENT_NO_DIGITS = rPatinetNoDigits
            datLtm_Mngitem.DUPLICATION_CHK_FLG = rDupliCationChkFlg

            frmLMS020F030 = Nothing
            frmLMS020F030 = New LMS020F030(datLtm_Mngitem)

            nextForm(frmLMS020F030)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 【テキストイベント】物番号名称入力
    ''' </summary>
    ''' <param name="sender">Object型：オブジェクト自身</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt107LMS020F010_Validated(sender As System.Object, e As System.EventArgs) Handles txt107LMS020F010.Validated
        log(clsSysMst.logLevel.DBG, "txt107LMS020F010_Validated", "物番号名称入力 Start")

        Try
            ' Both the name box and the short-name box re-evaluate the detail button when they are
            ' validated, so either edit can change whether it is enabled.
            setDetailBtnEnabled()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 【テキストイベント】物番号略名称入力
    ''' </summary>
    ''' <param name="sender">Object型：オブジェクト自身</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt109LMS020F010_Validated(sender As System.Object, e As System.EventArgs) Handles txt109LMS020F010.Validated
        log(clsSysMst.logLevel.DBG, "txt107LMS020F010_Validated", "物番号略名称入力 Start")

        Try
            setDetailBtnEnabled()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 【テキストイベント】管理物コードフォーカス
    ''' </summary>
    ''' <param name="sender">Object型：オブジェクト自身</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt004LMS020F010_GotFocus(sender As System.Object, e As System.EventArgs) Handles txt004LMS020F010.GotFocus
        log(clsSysMst.logLevel.DBG, "txt004LMS020F010_GotFocus", "管理物コードフォーカス Start")

        Try
            ' Records the code as it was on entry to the box. txt004's Validated handler compares
            ' against this value to decide whether the user changed it.
            MngItem_tmp = txt004LMS020F010.Text
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 【テキストイベント】管理物コード入力
    ''' </summary>
    ''' <param name="sender">Object型：オブジェクト自身</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt004LMS020F010_Validated(sender As System.Object, e As System.EventArgs) Handles txt004LMS020F010.Validated
        log(clsSysMst.logLevel.DBG, "txt004LMS020F010_Validated", "管理物コード入力 Start")

        Try
            ' CompareMethod.Text ignores case, so changing "abc" to "ABC" gives 0 and keeps the
            ' current inputs. Only a real change resets the combo state and the inputs, reselects
            ' the first grid cell and takes new snapshots.
            If StrComp(MngItem_tmp, txt004LMS020F010.Text, CompareMethod.Text) <> 0 Then
                setCopySourceMngItemCmb_Enabled()
                '初期化
                setInput(False)
                selGridRecord(0, 0)

                ' The snapshot is refreshed after the reset, so validating again with the same
                ' code does nothing.
                MngItem_tmp = txt004LMS020F010.Text

                ' 区分１，２のタイトルを保持する
                Div1_Nm_tmp = txt011LMS020F010.Text
                Div2_Nm_tmp = txt020LMS020F010.Text
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 【テキストイベント】管理物名変更時
    ''' </summary>
    ''' <param name="sender">Object型：オブジェクト自身</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt006LMS020F010_TextChanged(sender As Object, e As EventArgs) Handles txt006LMS020F010.TextChanged

        log(clsSysMst.logLevel.DBG, "txt004LMS020F010_TextChanged", "管理物名入力 Start")
        Try
            ' The colour label mirrors the item name, so the colour chosen for the item is
            ' previewed next to its text.
            If Not Me.txt006LMS020F010.Text Is Nothing Then
                lbl094LMS020F010.Text = Me.txt006LMS020F010.Text
            Else
                lbl094LMS020F010.Text = Nothing
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 【イベント】データグリッドヘッダークリック時(ソート時)
    ''' </summary>
    ''' <param name="sender">Object型：オブジェクト自身</param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub dgv101LMS020F010_Sorted(sender As System.Object, e As System.EventArgs) Handles dgv101LMS020F010.Sorted

        log(clsSysMst.logLevel.DBG, "dgv101LMS020F010_Sorted", "データグリッドヘッダークリック時(ソート時)" _
            & " Start")
        Try
            ' Sorting reorders the rows, so the colours are applied again to match the new order.
            ColorSet()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' データの追加/更新処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()

        ' Returns without writing or refreshing when ChkData fails, because ChkData has already
        ' opened the error form.
        log(clsSysMst.logLevel.DBG, "UpdProc", "管理物追加・更新処理 Start")

        Try

            Dim LtmCopyFlg As Boolean

            If ChkData() = True Then
                ' The copy decision is made before the transaction opens. The same flag decides
                ' both whether the copy runs and whether its completion message appears.
                LtmCopyFlg = False

                'コピー元コードが選択されている場合はコピーフラグをTrue
                If chkLTMCopy() Then
                    LtmCopyFlg = True
                End If

                '<<DBsession>>---START-
                Using dbSsn As New clsDB(clsSysMst.ctlConfigData, False)
                    Try

                        ' The update and the optional copy share dbSsn, so they commit together or
                        ' are rolled back together.
                        dbSsn.ctlTran(clsDB.Enum_TranMode.Begin, False)
                        UpdLTM_MNGITEM(dbSsn)

                        'LTM複写オプションの処理を行う
                        If LtmCopyFlg Then
                            fncLTMCopy(dbSsn)
                        End If

                        'トランザクション終了
                        dbSsn.ctlTran(clsDB.Enum_TranMode.Commit, False)

                        ' The copy message appears only after the commit succeeds, never for work
                        ' that was rolled back.
                        If LtmCopyFlg = True Then
                            Call showMsg("I0006", {"関連マスタの複写", Nothing})
                        End If

                    Catch ex As Exception
                        ' Rolls back only while statTran reports an open transaction. The
                        ' exception is then rethrown, so the save click handler reports it.
                        If dbSsn.statTran() Then
                            dbSsn.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Throw
                    End Try
                End Using

                'データグリッドビュー更新
                dgv101LMS020F010.DataSource = getAllMngItem()

                ' After a successful save, the grid is rebound first, then the first cell is
                ' selected, the inputs are cleared, focus returns to the code box and the colours
                ' are reapplied.
                selGridRecord(0, 0)
                '入力項目のクリア
                delInput()
                txt004LMS020F010.Select()

                ColorSet()

                ' Division-type enabling is reset with 0 after the inputs are cleared.
                setDivTipe_Enable(0)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkData() As Boolean

        log(clsSysMst.logLevel.DBG, "ChkData", "入力チェック Start")

        ' Flg stays False unless every check passes, so an early return or an exception never
        ' reports success.
        Dim Flg As Boolean = False

        ' CL設定
        Dim cliLTM_MNGITEM_FIXED As New clsLTM_MNGITEM

        Dim dtFIX As DataTable = Nothing

        Try

            ' ValidateChildren fires the Validated handlers of the child controls, including the
            ' code box. This can reset the inputs and snapshots before the checks below run.
            If Not Me.ValidateChildren Then Return Flg

            '必須チェック
            If String.IsNullOrEmpty(Me.txt004LMS020F010.Text) Then
                ' A blank code raises E0001. A code that is not blank must pass clsMisc.chkSjis,
                ' or E0021 is added.
                Call addErrList("E0001", "txt004LMS020F010", Me.lbl003LMS020F010.Text, Nothing)
            Else
                If Not clsMisc.chkSjis(Me.txt004LMS020F010.Text) Then
                    Call addErrList("E0021", Me.txt004LMS020F010.Name, Me.lbl003LMS020F010.Text, {"特殊文字", Nothing})
                End If
            End If

            If String.IsNullOrEmpty(Me.txt006LMS020F010.Text) Then
                Call addErrList("E0001", "txt006LMS020F010", Me.lbl005LMS020F010.Text, Nothing)
            End If

            If String.IsNullOrEmpty(Me.txt008LMS020F010.Text) Then
                Call addErrList("E0001", "txt008LMS020F010", Me.lbl007LMS020F010.Text, Nothing)
            End If

            'タイトル/略名マスタ情報のチェック
            'タイトル
            ChkTitleRNM(Me.txt011LMS020F010, Me.txt013LMS020F010, Me.grp009LMS020F010)
            ' ChkTitleUpd compares each division title with the snapshot taken when the code was
            ' last validated.
            ChkTitleUpd(Me.txt011LMS020F010, Div1_Nm_tmp, Me.grp009LMS020F010)
            ChkTitleRNM(Me.txt020LMS020F010, Me.txt022LMS020F010, Me.grp018LMS020F010)
            ChkTitleUpd(Me.txt020LMS020F010, Div2_Nm_tmp, Me.grp018LMS020F010)

            ' The remaining title and short-name pairs each go through the rule that both must be
            ' filled or both left empty.
            ChkTitleRNM(Me.txt033LMS020F010, Me.txt035LMS020F010, Me.grp031LMS020F010)
            ChkTitleRNM(Me.txt040LMS020F010, Me.txt042LMS020F010, Me.grp038LMS020F010)
            ChkTitleRNM(Me.txt052LMS020F010, Me.txt054LMS020F010, Me.grp050LMS020F010)
            ChkTitleRNM(Me.txt057LMS020F010, Me.txt059LMS020F010, Me.grp055LMS020F010)
            ChkTitleRNM(Me.txt064LMS020F010, Me.txt066LMS020F010, Me.grp062LMS020F010)
            ChkTitleRNM(Me.txt076LMS020F010, Me.txt078LMS020F010, Me.grp074LMS020F010)
            ChkTitleRNM(Me.txt045LMS020F010, Me.txt049LMS020F010, Me.grp043LMS020F010)
            ChkTitleRNM(Me.txt069LMS020F010, Me.txt073LMS020F010, Me.grp067LMS020F010)
            ChkTitleRNM(Me.txt081LMS020F010, Me.txt085LMS020F010, Me.grp079LMS020F010)
            ChkTitleRNM(Me.txt088LMS020F010, Me.txt092LMS020F010, Me.grp086LMS020F010)
            ChkTitleRNM(Me.txt107LMS020F010, Me.txt109LMS020F010, Me.grp027LMS020F010)
            ChkTitleRNM(Me.txt115LMS020F010, Me.txt117LMS020F010, Me.grp113LMS020F010)

            ' 固定コードが複数の場合は、フラグと固定コードの使用が一意

            ' 入力されている管理物と、同じ管理物でフラグが１（複数)の行が存在するかどうかチェック
            dtFIX = cliLTM_MNGITEM_FIXED.getLTM_MNGITEM_FIXED_CD1(txt004LMS020F010.Text)

            ' Adds E0034 when the lookup returns rows for this code while the fixed combo's text
            ' is "1". For example, one matching row with "1" selected is reported as an error.
            If Not dtFIX Is Nothing AndAlso dtFIX.Rows.Count > 0 AndAlso _
               Me.cmb099LMS020F010.Text = CStr(1) Then

                Call addErrList("E0034", Me.cmb099LMS020F010.Name, Me.lbl098LMS020F010.Text, {"この固定コードは複数", Nothing})
            End If

            ' Errors from every check above are gathered first. Any error at all opens the error
            ' form once, and the function returns False.
            If getErrCount() > 0 Then
                ' エラーが存在する場合は、エラーフォームへ遷移
                nextErrForm()
            Else
                Flg = True
            End If

        Catch ex As Exception
            Throw
        Finally
            ' The lookup class is released even when a check throws.
            cliLTM_MNGITEM_FIXED = Nothing
        End Try

        Return Flg

    End Function

    ''' <summary>
    '''　区分１，２のタイトル/略称名入力チェック処理
    ''' </summary>
    ''' <param name="txtTitle"></param>
    ''' <param name="txtTitleRnm"></param>
    ''' <param name="groupTitle"></param>
    ''' <remarks></remarks>
    Private Sub ChkTitleRNM(txtTitle As TextBox, txtTitleRnm As TextBox, groupTitle As GroupBox)

        log(clsSysMst.logLevel.DBG, "ChkTitle", "入力チェック(タイトル・略称名) Start")

        Try
            ' タイトル/略称名マスタ情報の存在チェック
            If String.IsNullOrEmpty(txtTitle.Text) AndAlso _
               Not (String.IsNullOrEmpty(txtTitleRnm.Text)) Then

                Call addErrList("E0003", txtTitle.Name, groupTitle.Text, _
                                {"項目名が入力されていない", _
                                 "登録", Nothing})
            ElseIf Not (String.IsNullOrEmpty(txtTitle.Text)) AndAlso String.IsNullOrEmpty(txtTitleRnm.Text) Then

                Call addErrList("E0003", txtTitleRnm.Name, groupTitle.Text, _
                                 {"略称が入力されていない", _
                                  "登録", Nothing})
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    '''　区分１，２のタイトル/略称名/１文字略称名入力チェック処理
    ''' </summary>
    ''' <param name="txtTitle"></param>
    ''' <param name="txtTitleRnm"></param>
    ''' <param name="txtTitleChar"></param>
    ''' <param name="groupTitle"></param>
    ''' <remarks></remarks>
    Private Sub ChkTitleRNMChar(txtTitle As TextBox, txtTitleRnm As TextBox, _
                                txtTitleChar As TextBox, groupTitle As GroupBox)

        log(clsSysMst.logLevel.DBG, "ChkTitleRNMChar", "入力チェック(タイトル・略称名・１文字略称名) Start")

        Try

            ' タイトル/略称名/１文字略称名マスタ情報の存在チェック
            If Not (String.IsNullOrEmpty(txtTitle.Text)) AndAlso _
               Not (String.IsNullOrEmpty(txtTitleRnm.Text)) AndAlso _
               Not (String.IsNullOrEmpty(txtTitleChar.Text)) Then

            ElseIf String.IsNullOrEmpty(txtTitle.Text) And _
               String.IsNullOrEmpty(txtTitleRnm.Text) And _
               String.IsNullOrEmpty(txtTitleChar.Text) Then

            Else

                Call addErrList("E0003", txtTitle.Name, groupTitle.Text, _
                               {"項目名,略称,１文字略称が全て入力されていない", _
                                "登録", Nothing})
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub


#End Region

End Class
