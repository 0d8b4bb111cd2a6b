' Event handlers for a disease-name search form, from first display to closing. Load creates the
' helper objects, reads the disease master tables and, in extraction mode, takes a status lock
' through setStartStatus; if the lock fails the form is ended at once. Shown labels up to five
' group checkboxes from the display-item table, restores the last-used control values, and hides
' buttons according to SearchMode. FormClosing saves those values again only when Shown_Flg is
' set. Outside extraction mode it then returns the overwrite choice and the collected codes to the
' owner form; in extraction mode it releases the lock. The button handlers delegate to UpdProc,
' EndProc, AddProc and the print report.
Imports TELREMEX

Partial Public Class BRIVIVEL110F010
    Inherits BRIVIVEL000F010

#Region "フォームロードイベント"
    ''' <summary>
    ''' Runs before Shown. It builds every field that Shown and FormClosing read later, so a failure
    ''' here leaves them partly set up. That is why the Catch checks OwnerForm for Nothing before
    ''' using it.
    ''' </summary>
    Private Sub BRIVIVEL110F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        log(TELREMEX.clsSysMst.logLevel.DBG, "BRIVIVEL110F010_Load", "病名検索画面＿初期表示 Start")     '呼び出し

        Try
            ' ProgressDialogが処理しているタイミングで時間がかかるとエラーになることがある為、初期化子で行っていた各処理をLoadイベント内に移動
            cliCom = New BRIVIVEL.clsCom()
            cliGridSort = New clsGridSort()
            cliGridStyle = New BRIVIVEL.clsGridStyle()
            ' The entry's Key is fixed here to the owner control. FormClosing fills in its Value
            ' and passes the whole entry back to the owner through backForm.
            _MTM_DISEASEOneRec = New System.Collections.DictionaryEntry
            _MTM_DISEASEOneRec.Key = _OwnerCtl
            cliBmp = New TELREMEX.clsBmp()
            ' Starts empty. FormClosing copies each element into the list it returns, after the
            ' overwrite selection.
            Returnsar = New System.Collections.ArrayList()
            ' The owner must be an TELREMEX.frmBase. Any other owner makes CType throw, and Load ends
            ' through the Catch.
            OwnerForm = CType(Me.Owner, TELREMEX.frmBase)


            '病名マスタ取得
            DataMTM_DISEASE = getMTM_DISEASE_ALL()

            ' 症病名マスタの取得
            DataMTM_DISEASE_S_GRP = getMTM_DISEASE_S_GRP()

            ' 症病名画面表示項目マスタの取得
            DataMTM_DISEASE_DIV_DSP_ITM = getMTM_DISEASE_DIV_DSP_ITM()

            ' Receives the result of setStartStatus. A False result means the lock was not
            ' acquired, and the form then shuts down through EndProc without finishing setup.
            Dim pbRet As Boolean

            '抽出モードで起動の場合
            If SearchMode = Enum_Mode.EXTRACTION Then

                ' 排他処理開始
                pbRet = setStartStatus(True)

                '排他に失敗した場合処理を終了
                If pbRet = False Then

                    '終了処理
                    EndProc()

                    '処理終了
                    Exit Sub
                End If

                ' 排他関連初期値
                pbExclusive = False

            End If

            ' TryParse sets iGender to 0 when _PGender is empty or not a whole number, so a bad
            ' gender value does not raise an error here.
            Integer.TryParse(_PGender, iGender)

            '画面項目初期化
            cliGridStyle.setGridHeight(Me.dgv035BRIVIVEL110F010)
            ' The same height setting is applied to all five grids on the form.
            cliGridStyle.setGridHeight(Me.dgv036BRIVIVEL110F010)
            cliGridStyle.setGridHeight(Me.dgv046BRIVIVEL110F010)
            cliGridStyle.setGridHeight(Me.dgv059BRIVIVEL110F010)
            cliGridStyle.setGridHeight(Me.dgv068BRIVIVEL110F010)

            btn003BRIVIVEL110F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)
            btn004BRIVIVEL110F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)
            ' Shown later selects index 0 for OverWrite and index 1 for NonOverWrite, so it relies
            ' on the order of the items in this list.
            cmb002BRIVIVEL110F010.DataSource = clsConst.getOverWrite
            dgv059BRIVIVEL110F010.AutoGenerateColumns = False

            'タブ初期設定
            tab018BRIVIVEL110F010.SelectedIndex = 0

            '全角あいまい検索
            lik032BRIVIVEL110F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch

            '半角あいまい検索
            lik044BRIVIVEL110F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch

            '病名一覧（大分類）
            rdo021BRIVIVEL110F010.Checked = True

            '診療科検索
            rdo010BRIVIVEL110F010.Checked = True

            '病名一覧（大分類）
            rdo039BRIVIVEL110F010.Checked = True

            '病名一覧（大分類）
            rdo049BRIVIVEL110F010.Checked = True

            '病名検索・システム病名選択（全角）
            rdo055BRIVIVEL110F010.Checked = True


        Catch ex As Exception

            '終了処理
            ErrorProc(ex, True)

            '通常検索時のみ
            If SearchMode <> Enum_Mode.EXTRACTION AndAlso OwnerForm IsNot Nothing Then
                ' Only the non-extraction caller is told the search was cancelled. OwnerForm is
                ' Nothing if the failure happened before or during the cast.
                OwnerForm.setCancelFlg(True)
            End If
            '処理終了
            Call EndProc()

        End Try

    End Sub

#End Region

#Region "フォームの初期値を表示。"

    ''' <summary>
    ''' Runs after Load has fetched the tables. It restores saved control values first and then
    ''' applies the mode-specific settings, so the mode settings win wherever both touch the same
    ''' control.
    ''' </summary>
    Private Sub BRIVIVEL110F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        log(TELREMEX.clsSysMst.logLevel.DBG, "BRIVIVEL110F010_Shown", "病名検索画面＿初期値表示 Start")     '呼び出し

        Dim NumOfRow As Integer         '取得レコード数
        Dim DspLamList As System.Collections.ArrayList
        Dim wRow As Long

        Try

            ' 症病名画面表示項目マスタの取得
            NumOfRow = DataMTM_DISEASE_DIV_DSP_ITM.Rows.Count

            DspLamList = New System.Collections.ArrayList

            ' All five group checkboxes are hidden first, so a group with no matching table row
            ' stays hidden.
            chk012BRIVIVEL110F010.Visible = False
            chk013BRIVIVEL110F010.Visible = False
            chk014BRIVIVEL110F010.Visible = False
            chk015BRIVIVEL110F010.Visible = False
            chk016BRIVIVEL110F010.Visible = False
            ' グループボタン名を設定する。
            If NumOfRow <> 0 Then
                ' Only rows 0 to 4 have a Case, so any row after the fifth is ignored. Column 1
                ' supplies the caption. For example, with 3 rows, chk012 to chk014 get captions
                ' and chk015 and chk016 stay hidden.
                For wRow = 0 To NumOfRow - 1
                    Select Case wRow

                        Case Is = 0
                            chk012BRIVIVEL110F010.Visible = True        ' グループ1表示フラグを表示
                            chk012BRIVIVEL110F010.Text = DataMTM_DISEASE_DIV_DSP_ITM.Rows(wRow).Item(1).ToString
                        Case Is = 1
                            chk013BRIVIVEL110F010.Visible = True        ' グループ2表示フラグを表示
                            chk013BRIVIVEL110F010.Text = DataMTM_DISEASE_DIV_DSP_ITM.Rows(wRow).Item(1).ToString
                        Case Is = 2
                            chk014BRIVIVEL110F010.Visible = True        ' グループ3表示フラグを表示
                            chk014BRIVIVEL110F010.Text = DataMTM_DISEASE_DIV_DSP_ITM.Rows(wRow).Item(1).ToString
                        Case Is = 3
                            chk015BRIVIVEL110F010.Visible = True        ' グループ4表示フラグを表示
                            chk015BRIVIVEL110F010.Text = DataMTM_DISEASE_DIV_DSP_ITM.Rows(wRow).Item(1).ToString
                        Case Is = 4
                            chk016BRIVIVEL110F010.Visible = True        ' グループ5表示フラグを表示
                            chk016BRIVIVEL110F010.Text = DataMTM_DISEASE_DIV_DSP_ITM.Rows(wRow).Item(1).ToString
                    End Select
                Next wRow
            End If

            ' 病名識別フラグ
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_MNGSIGN_F, rdo008BRIVIVEL110F010.Name))
            ' Each entry pairs a storage key with a control name. The first eight entries use
            ' clsConst keys; the rest use the control's own name as the key. FormClosing builds
            ' the same list, so saved and restored keys match only while both lists stay
            ' identical.
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_MNGSIGN_U, rdo009BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_MNGSIGN_A, rdo010BRIVIVEL110F010.Name))

            '大分類表示フラグ
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_DSP_GRP1_FLG, chk012BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_DSP_GRP2_FLG, chk013BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_DSP_GRP3_FLG, chk014BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_DSP_GRP4_FLG, chk015BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_DSP_GRP5_FLG, chk016BRIVIVEL110F010.Name))

            '上書き区分
            DspLamList.Add(New System.Collections.DictionaryEntry(cmb002BRIVIVEL110F010.Name, cmb002BRIVIVEL110F010.Name))
            'グループ1
            DspLamList.Add(New System.Collections.DictionaryEntry(chk017BRIVIVEL110F010.Name, chk017BRIVIVEL110F010.Name))

            DspLamList.Add(New System.Collections.DictionaryEntry(tab018BRIVIVEL110F010.Name, tab018BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo021BRIVIVEL110F010.Name, rdo021BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo022BRIVIVEL110F010.Name, rdo022BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo023BRIVIVEL110F010.Name, rdo023BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo024BRIVIVEL110F010.Name, rdo024BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo025BRIVIVEL110F010.Name, rdo025BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo026BRIVIVEL110F010.Name, rdo026BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo027BRIVIVEL110F010.Name, rdo027BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(lik032BRIVIVEL110F010.Name, lik032BRIVIVEL110F010.Name))

            DspLamList.Add(New System.Collections.DictionaryEntry(rdo039BRIVIVEL110F010.Name, rdo039BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo040BRIVIVEL110F010.Name, rdo040BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(lik044BRIVIVEL110F010.Name, lik044BRIVIVEL110F010.Name))

            DspLamList.Add(New System.Collections.DictionaryEntry(rdo049BRIVIVEL110F010.Name, rdo049BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo050BRIVIVEL110F010.Name, rdo050BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo051BRIVIVEL110F010.Name, rdo051BRIVIVEL110F010.Name))

            '病名検索・システム病名選択
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo055BRIVIVEL110F010.Name, rdo055BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo056BRIVIVEL110F010.Name, rdo056BRIVIVEL110F010.Name))

            ' Kanji search restores values without an owner control. This mirrors SaveLastValue in
            ' FormClosing, which also passes Nothing in this mode.
            If SearchMode = Enum_Mode.KANZI_SEARCH Then
                LoadLastValue(DspLamList, Nothing)
            Else
                LoadLastValue(DspLamList, _OwnerCtl)
            End If

            '通常検索時
            Select Case True

                ' Select Case True tests the conditions in order and runs only the first one that
                ' is true. Modes not listed fall to the empty Case Else and keep all buttons
                ' visible.
                Case SearchMode = Enum_Mode.NORMAL

                    '非表示項目設定
                    btn003BRIVIVEL110F010.Visible = False
                    btn004BRIVIVEL110F010.Visible = False
                    btn005BRIVIVEL110F010.Visible = False
                    btn006BRIVIVEL110F010.Visible = False
                    lbl060BRIVIVEL110F010.Visible = False

                    '上書き区分
                    If String.IsNullOrEmpty(_PJapanese) Then

                    Else
                        ' This runs after LoadLastValue, so a passed overwrite value replaces the
                        ' restored combo selection. An empty value, or one that matches neither
                        ' case, leaves the restored selection unchanged.
                        Select Case _PJapanese
                            '上書き区分＝1
                            Case clsConst.Enum_OverWrite.OverWrite
                                '上書き区分に追加を設定
                                cmb002BRIVIVEL110F010.SelectedIndex = 0

                            '上書き区分＝2
                            Case clsConst.Enum_OverWrite.NonOverWrite
                                '上書き区分に更新を設定
                                cmb002BRIVIVEL110F010.SelectedIndex = 1
                        End Select
                    End If

                Case SearchMode = Enum_Mode.KANZI_SEARCH
                    ' These settings also come after LoadLastValue. They force the first tab,
                    ' rdo023 and the passed disease name, whatever selection was saved.
                    tab018BRIVIVEL110F010.SelectedIndex = 0
                    rdo023BRIVIVEL110F010.Checked = True

                    '病名名称を設定
                    txt029BRIVIVEL110F010.Text = _PDisease_nm

                    '非表示項目設定
                    btn003BRIVIVEL110F010.Visible = False
                    btn004BRIVIVEL110F010.Visible = False
                    btn005BRIVIVEL110F010.Visible = False
                    btn006BRIVIVEL110F010.Visible = False
                    lbl060BRIVIVEL110F010.Visible = False

                    '上書き区分
                    If String.IsNullOrEmpty(_PJapanese) Then

                    Else
                        Select Case _PJapanese
                            '上書き区分＝1
                            Case clsConst.Enum_OverWrite.OverWrite
                                '上書き区分に追加を設定
                                cmb002BRIVIVEL110F010.SelectedIndex = 0

                            '上書き区分＝2
                            Case clsConst.Enum_OverWrite.NonOverWrite
                                '上書き区分に更新を設定
                                cmb002BRIVIVEL110F010.SelectedIndex = 1
                        End Select
                    End If

                ' This mode hides the confirm button (btn004BRIVIVEL000F010) and the overwrite
                ' controls, but leaves btn006BRIVIVEL110F010 visible.
                Case SearchMode = Enum_Mode.ADDITION
                    '指定患者病名採用画面の場合ボタンを非表示化
                    btn003BRIVIVEL110F010.Visible = False
                    btn004BRIVIVEL110F010.Visible = False
                    btn005BRIVIVEL110F010.Visible = False
                    lbl001BRIVIVEL110F010.Visible = False
                    cmb002BRIVIVEL110F010.Visible = False
                    btn004BRIVIVEL000F010.Visible = False

                ' Extraction mode keeps the print buttons but hides confirm, add and the overwrite
                ' choice. The close button is relabelled to show it ends the screen.
                Case SearchMode = Enum_Mode.EXTRACTION
                    btn004BRIVIVEL000F010.Visible = False        '確定ボタン
                    btn006BRIVIVEL110F010.Visible = False        '追加ボタン
                    lbl001BRIVIVEL110F010.Visible = False        '上書き区分ラベル
                    cmb002BRIVIVEL110F010.Visible = False        '上書き区分コンボ
                    lbl060BRIVIVEL110F010.Visible = False
                    btn070BRIVIVEL110F010.Visible = False
                    btn005BRIVIVEL000F010.Text = "終了" & vbNewLine & "(F12)"

                Case Else

            End Select

            ' Clears whatever text the designer or a restored value left in this label.
            lbl061BRIVIVEL110F010.Text = Nothing

            ' 病名大分類一覧を作成する
            dgv035BRIVIVEL110F010.DataSource = getMTM_DISEASE_L_GRP()

            ' SetFocus(False) is called here after showing or printing; the add handler calls
            ' SetFocus(True) instead.
            Call SetFocus(False)

            '一覧の初期選択を無効化
            dgv035BRIVIVEL110F010.ClearSelection()

            ' 終了処理
            Shown_Flg = True

        Catch ex As Exception

            ' Shown_Flg is set only on success, so after an error here FormClosing skips saving
            ' values and reports a cancel to the owner.
            ErrorProc(ex, True)
            EndProc()

        End Try

    End Sub

#End Region

#Region "フォーム終了イベント。"

    ''' <summary>
    ''' Closing saves values and returns results before the grids are unbound and the tables
    ''' disposed. Fields are cleared in Finally only if the close was not cancelled, so a cancelled
    ''' form can keep working.
    ''' </summary>
    Private Sub BRIVIVEL110F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(TELREMEX.clsSysMst.logLevel.DBG, "BRIVIVEL110F010_FormClosing", "病名検索画面＿終了処理 Start")     '呼び出し

        'ローカル変数の宣言
        Dim ArrayLst As System.Collections.ArrayList = Nothing
        Dim exs As Exception = Nothing
        Dim obj As Object
        Dim DspLamList As System.Collections.ArrayList = Nothing

        Try

            ' This must list the same pairs in the same form as the list in Shown; otherwise saved
            ' values will not be found on the next restore.
            DspLamList = New System.Collections.ArrayList
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_MNGSIGN_F, rdo008BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_MNGSIGN_U, rdo009BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_MNGSIGN_A, rdo010BRIVIVEL110F010.Name))

            '大分類表示フラグ
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_DSP_GRP1_FLG, chk012BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_DSP_GRP2_FLG, chk013BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_DSP_GRP3_FLG, chk014BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_DSP_GRP4_FLG, chk015BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(clsConst.CST_DSP_GRP5_FLG, chk016BRIVIVEL110F010.Name))

            '上書き区分
            DspLamList.Add(New System.Collections.DictionaryEntry(cmb002BRIVIVEL110F010.Name, cmb002BRIVIVEL110F010.Name))
            'グループ1
            DspLamList.Add(New System.Collections.DictionaryEntry(chk017BRIVIVEL110F010.Name, chk017BRIVIVEL110F010.Name))

            DspLamList.Add(New System.Collections.DictionaryEntry(tab018BRIVIVEL110F010.Name, tab018BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo021BRIVIVEL110F010.Name, rdo021BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo022BRIVIVEL110F010.Name, rdo022BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo023BRIVIVEL110F010.Name, rdo023BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo024BRIVIVEL110F010.Name, rdo024BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo025BRIVIVEL110F010.Name, rdo025BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo026BRIVIVEL110F010.Name, rdo026BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo027BRIVIVEL110F010.Name, rdo027BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(lik032BRIVIVEL110F010.Name, lik032BRIVIVEL110F010.Name))

            DspLamList.Add(New System.Collections.DictionaryEntry(rdo039BRIVIVEL110F010.Name, rdo039BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo040BRIVIVEL110F010.Name, rdo040BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(lik044BRIVIVEL110F010.Name, lik044BRIVIVEL110F010.Name))

            DspLamList.Add(New System.Collections.DictionaryEntry(rdo049BRIVIVEL110F010.Name, rdo049BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo050BRIVIVEL110F010.Name, rdo050BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo051BRIVIVEL110F010.Name, rdo051BRIVIVEL110F010.Name))

            '病名検索・システム病名選択
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo055BRIVIVEL110F010.Name, rdo055BRIVIVEL110F010.Name))
            DspLamList.Add(New System.Collections.DictionaryEntry(rdo056BRIVIVEL110F010.Name, rdo056BRIVIVEL110F010.Name))

            '画面表示前に終了した場合は最終選択位置保存処理は行わない
            If Shown_Flg Then

                ' A failed save is kept in exs instead of being thrown, so extraction mode still
                ' releases its lock. Finally reports the error.
                Try
                    If SearchMode = Enum_Mode.KANZI_SEARCH Then
                        '漢字検索時はコントロール名を登録しない
                        SaveLastValue(DspLamList, Nothing, False)
                    Else
                        SaveLastValue(DspLamList, _OwnerCtl, False)
                    End If

                Catch ex As Exception
                    exs = ex
                End Try

                If SearchMode <> Enum_Mode.EXTRACTION Then

                    ' Outside extraction mode a failed save keeps the form open. Exit Sub still
                    ' passes through Finally, which reports exs and, because e.Cancel is True,
                    ' leaves the fields intact.
                    If exs IsNot Nothing Then
                        e.Cancel = True
                        Exit Sub

                    End If

                    Try

                        ArrayLst = New System.Collections.ArrayList

                        ' The returned list puts the overwrite selection first, then each element
                        ' of Returnsar. For example, selection V with codes A and B gives [V, A,
                        ' B].
                        ArrayLst.Add(cmb002BRIVIVEL110F010.SelectedValue)

                        '呼び先に渡される病名コードのリスト作成と戻り値の設定
                        If Returnsar IsNot Nothing AndAlso Returnsar.Count > 0 Then
                            For Each obj In Returnsar
                                ArrayLst.Add(obj)
                            Next
                        End If

                        _MTM_DISEASEOneRec.Value = ArrayLst

                        fret = Enum_FormReturn.OK
                        ' Hands the entry (owner control key plus the list) back to the owner with
                        ' an OK result. This happens only when the form was fully shown and the
                        ' save succeeded.
                        OwnerForm.backForm(False, fret, _MTM_DISEASEOneRec)

                        'CLOSEされた呼び元の処理制御
                        setCloseFlg()

                    Catch ex As Exception
                        ' The form stays open and the error is rethrown to the outer Catch, which
                        ' stores it in exs so Finally reports it.
                        e.Cancel = True
                        Throw
                    End Try

                Else

                    'CLOSEされた呼び元の処理制御
                    setCloseFlg()

                    '排他制御
                    ' The lock is released whenever pbExclusive is False, even if saving
                    ' failed. Load sets pbExclusive False right after the lock is acquired.
                    If pbExclusive = False Then
                        Call delStartStatus()
                    End If

                End If

            Else

                'CLOSEされた呼び元の処理制御
                setCloseFlg()

                '抽出モード以外の場合
                If SearchMode <> Enum_Mode.EXTRACTION Then
                    ' Closing before Shown completed tells a non-extraction owner the search was
                    ' cancelled, and returns to it without a result.
                    OwnerForm.setCancelFlg(True)
                    OwnerForm.backForm(False)
                Else
                    '排他制御
                    If pbExclusive = False Then
                        Call delStartStatus()
                    End If
                End If

            End If

            'フォームを閉じる時に一覧のデータソースを解除
            dgv035BRIVIVEL110F010.DataSource = Nothing
            ' The grids are unbound before the tables below are disposed, so no grid is still
            ' bound to a disposed table.
            dgv036BRIVIVEL110F010.DataSource = Nothing
            dgv046BRIVIVEL110F010.DataSource = Nothing
            dgv059BRIVIVEL110F010.DataSource = Nothing
            dgv068BRIVIVEL110F010.DataSource = Nothing

            ' Each table is disposed only when it was created. DataMTM_DISEASE_SE, _CH and
            ' _FROM_INDEX_WORD are not loaded in this file and may still be Nothing.
            If DataMTM_DISEASE IsNot Nothing Then
                DataMTM_DISEASE.Dispose()
            End If
            If DataMTM_DISEASE_SE IsNot Nothing Then
                DataMTM_DISEASE_SE.Dispose()
            End If
            If DataMTM_DISEASE_CH IsNot Nothing Then
                DataMTM_DISEASE_CH.Dispose()
            End If
            If DataMTM_DISEASE_S_GRP IsNot Nothing Then
                DataMTM_DISEASE_S_GRP.Dispose()
            End If
            If DataMTM_DISEASE_DIV_DSP_ITM IsNot Nothing Then
                DataMTM_DISEASE_DIV_DSP_ITM.Dispose()
            End If
            If DataMTM_DISEASE_FROM_INDEX_WORD IsNot Nothing Then
                DataMTM_DISEASE_FROM_INDEX_WORD.Dispose()
            End If

        Catch ex As Exception
            exs = ex

        Finally

            ' This reports errors from every earlier stage: the save, the return to the owner, and
            ' the cleanup.
            If exs IsNot Nothing Then
                Call ErrorProc(exs, True)
            End If

            'ローカル変数の解放
            DspLamList = Nothing
            ArrayLst = Nothing
            exs = Nothing

            ' The working fields are released only when the close goes ahead. A cancelled close
            ' needs them when the user acts again.
            If Not e.Cancel Then
                DataMTM_DISEASE = Nothing
                DataMTM_DISEASE_SE = Nothing
                DataMTM_DISEASE_CH = Nothing
                DataMTM_DISEASE_S_GRP = Nothing
                DataMTM_DISEASE_DIV_DSP_ITM = Nothing
                DataMTM_DISEASE_FROM_INDEX_WORD = Nothing
                cliGridSort = Nothing
                cliGridStyle = Nothing
                cliBmp = Nothing

                Returnsar = Nothing

                cliCom = Nothing
                OwnerForm = Nothing
            End If

        End Try

    End Sub

#End Region

#Region "ボタンのイベント"

    ' ********************************************************************************
    ' * [機能] 確定ボタンクリック時の処理を実行する
    ' * [引数] Form_Clickイベントのシグニチャ
    ' * [戻値] 
    ' * [備考] 
    ' ********************************************************************************
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click

        ' The wait cursor is restored in Finally whether UpdProc succeeds or fails.
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn004BRIVIVEL000F010_Click", "確定ボタンクリック Start")     '呼び出し
        Try
            Cursor = Cursors.WaitCursor

            Call UpdProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ' ********************************************************************************
    ' * [機能] 閉じるボタンクリック時の処理を実行する
    ' * [引数] Form_Clickイベントのシグニチャ
    ' * [戻値] 
    ' * [備考] 
    ' ********************************************************************************
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")     '呼び出し
        Try
            Cursor = Cursors.WaitCursor

            ' Closing goes through EndProc, so FormClosing above still decides whether values are
            ' saved and results returned.
            Call EndProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ' ********************************************************************************
    ' * [機能] 追加ボタンクリック時の処理を実行する
    ' * [引数] Form_Clickイベントのシグニチャ
    ' * [戻値] 
    ' * [備考] 
    ' ********************************************************************************
    Private Sub btn006BRIVIVEL110F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn006BRIVIVEL110F010.Click

        'ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn006BRIVIVEL110F010_Click", "追加ボタンクリック Start")     '呼び出し

        Try

            Cursor = Cursors.WaitCursor

            ' Focus is reset with True only after AddProc returns without an error.
            Call AddProc()

            Call SetFocus(True)

        Catch ex As Exception

            '終了処理
            ErrorProc(ex, True)

        Finally

            Cursor = Cursors.Default

        End Try

    End Sub

    ' ********************************************************************************
    ' * [機能] 印刷ボタンクリック時の処理を実行する
    ' * [引数] Form_Clickイベントのシグニチャ
    ' * [戻値] 
    ' * [備考] 
    ' ********************************************************************************
    Private Sub btn004BRIVIVEL110F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL110F010.Click

        'ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn004BRIVIVEL110F010_Click", "印刷ボタンクリック Start")     '呼び出し

        Dim DFPRN As BRIVIVEL110R010

        Try
            '一覧が空の場合
            If dgv059BRIVIVEL110F010.CurrentCell Is Nothing OrElse dgv059BRIVIVEL110F010.CurrentCell.ColumnIndex < 0 Then
                Call showMsg("E0010")
            Else
                ' The report object is given this form and disposed by Using once printing ends,
                ' even if printing throws.
                DFPRN = New BRIVIVEL110R010(Me)
                Using DFPRN
                    DFPRN.Prn_DISEASE_search(dgv059BRIVIVEL110F010, True)    '印刷
                End Using
            End If

            ' Focus is reset whether or not anything was printed.
            Call SetFocus(False)

        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Sub

#End Region

End Class
