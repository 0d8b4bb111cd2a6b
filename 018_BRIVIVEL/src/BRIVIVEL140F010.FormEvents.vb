' Drives a surgery-name search dialog that runs in several modes and hands its result back to its
' owner form when it closes. When the form is shown, it labels up to five group checkboxes from
' DataMTM_OPE_NM_DIV_DSP_ITM and restores the last-used control values through LoadLastValue. It
' then lays out buttons and combos for the current SearchMode and binds the first grid. On
' closing, it saves those same control values with SaveLastValue and then either passes the
' selected values to OwnerForm.backForm or releases the start status. Shown_Flg, set only after
' setup finishes, decides which closing path runs; the button handlers delegate to UpdProc,
' EndProc, AddProc and a print helper.
Imports TELREMEX

Partial Public Class BRIVIVEL140F010
    Inherits BRIVIVEL000F010

#Region "フォームロード処理"
    ''' <summary>
    ''' Form_Shown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL140F010_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' Runs once the form is visible, so the restored values and mode defaults below are
        ' applied after the designer state. Any failure is reported and ends the form before
        ' Shown_Flg is set.
        Me.log(clsSysMst.logLevel.NRM, "BRIVIVEL140F010_Shown", "手術名検索画面＿初期値表示 Start")
        Try
            ' Holds DictionaryEntry pairs of a storage key and a control name; LoadLastValue uses
            ' it to restore each listed control's last value.
            Dim aryEmp As New System.Collections.ArrayList
            'Grpの数を取得
            Dim count = DataMTM_OPE_NM_DIV_DSP_ITM.Rows.Count

            'チェックボックス表示を一旦不可視にする
            chk014BRIVIVEL140F010.Visible = False
            chk015BRIVIVEL140F010.Visible = False
            chk016BRIVIVEL140F010.Visible = False
            chk017BRIVIVEL140F010.Visible = False
            chk018BRIVIVEL140F010.Visible = False

            ' The group checkboxes were hidden just above, so any group without a row stays
            ' hidden. For example, 3 rows show chk014, chk015 and chk016, while chk017 and chk018
            ' stay invisible.
            If count <> 0 Then
                'GRP名チェックボックス表示
                For i As Long = 0 To count - 1
                    ' Row index i maps to the i-th checkbox, and the checkbox caption comes from
                    ' column 1 of that row.
                    Select Case i
                        Case 0
                            chk014BRIVIVEL140F010.Visible = True
                            'GRP名をGrp1にセット
                            chk014BRIVIVEL140F010.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(i).Item(1).ToString
                        Case 1
                            chk015BRIVIVEL140F010.Visible = True
                            'GRP名をGrp2にセット
                            chk015BRIVIVEL140F010.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(i).Item(1).ToString
                        Case 2
                            chk016BRIVIVEL140F010.Visible = True
                            'GRP名をGrp3にセット
                            chk016BRIVIVEL140F010.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(i).Item(1).ToString
                        Case 3
                            chk017BRIVIVEL140F010.Visible = True
                            'GRP名をGrp4にセット
                            chk017BRIVIVEL140F010.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(i).Item(1).ToString
                        Case 4
                            chk018BRIVIVEL140F010.Visible = True
                            'GRP名をGrp5にセット
                            chk018BRIVIVEL140F010.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(i).Item(1).ToString
                        ' Rows past the fifth have no checkbox and are ignored, so at most five
                        ' groups can be shown.
                        Case Else
                    End Select
                Next
            End If

            'ポイント/管理記号(「I」を除いた)、日本語、対象項目、Byte数チェック
            'Grpの数に応じてチェックを保持するコントロール名が変更する
            aryEmp.Add(New DictionaryEntry(clsConst.CST_MNGSIGN_F, rdo010BRIVIVEL140F010.Name))         '「F」
            aryEmp.Add(New DictionaryEntry(clsConst.CST_MNGSIGN_U, rdo011BRIVIVEL140F010.Name))         '「U」
            aryEmp.Add(New DictionaryEntry(clsConst.CST_MNGSIGN_A, rdo012BRIVIVEL140F010.Name))         '「A」
            'Grpの数分繰り返し
            aryEmp.Add(New DictionaryEntry(clsConst.CST_DSP_GRP1_FLG, chk014BRIVIVEL140F010.Name))        'GRP1チェック
            aryEmp.Add(New DictionaryEntry(clsConst.CST_DSP_GRP2_FLG, chk015BRIVIVEL140F010.Name))        'GRP2チェック
            aryEmp.Add(New DictionaryEntry(clsConst.CST_DSP_GRP3_FLG, chk016BRIVIVEL140F010.Name))        'GRP3チェック
            aryEmp.Add(New DictionaryEntry(clsConst.CST_DSP_GRP4_FLG, chk017BRIVIVEL140F010.Name))        'GRP4チェック
            aryEmp.Add(New DictionaryEntry(clsConst.CST_DSP_GRP5_FLG, chk018BRIVIVEL140F010.Name))        'GRP5チェック

            ' For the remaining controls the control name is both the key and the target, so
            ' renaming a control changes its storage key.
            aryEmp.Add(New DictionaryEntry(cmb002BRIVIVEL140F010.Name, cmb002BRIVIVEL140F010.Name))       '日本語
            aryEmp.Add(New DictionaryEntry(cmb004BRIVIVEL140F010.Name, cmb004BRIVIVEL140F010.Name))    '対象項目

            aryEmp.Add(New DictionaryEntry(chk019BRIVIVEL140F010.Name, chk019BRIVIVEL140F010.Name))           '有効チェック
            aryEmp.Add(New DictionaryEntry(tab020BRIVIVEL140F010.Name, tab020BRIVIVEL140F010.Name))            'タブ項目
            aryEmp.Add(New DictionaryEntry(rdo023BRIVIVEL140F010.Name, rdo023BRIVIVEL140F010.Name))        '漢字名昇順
            aryEmp.Add(New DictionaryEntry(rdo024BRIVIVEL140F010.Name, rdo024BRIVIVEL140F010.Name))        '漢字名降順
            aryEmp.Add(New DictionaryEntry(rdo025BRIVIVEL140F010.Name, rdo025BRIVIVEL140F010.Name))        '表示チェック
            aryEmp.Add(New DictionaryEntry(rdo026BRIVIVEL140F010.Name, rdo026BRIVIVEL140F010.Name))        'ソートチェック
            aryEmp.Add(New DictionaryEntry(rdo027BRIVIVEL140F010.Name, rdo027BRIVIVEL140F010.Name))
            aryEmp.Add(New DictionaryEntry(rdo028BRIVIVEL140F010.Name, rdo028BRIVIVEL140F010.Name))
            aryEmp.Add(New DictionaryEntry(rdo029BRIVIVEL140F010.Name, rdo029BRIVIVEL140F010.Name))        'ソートチェック
            aryEmp.Add(New DictionaryEntry(lik034BRIVIVEL140F010.Name, lik034BRIVIVEL140F010.Name))        '漢字検索選択
            aryEmp.Add(New DictionaryEntry(rdo041BRIVIVEL140F010.Name, rdo041BRIVIVEL140F010.Name))    '漢字項目
            aryEmp.Add(New DictionaryEntry(rdo042BRIVIVEL140F010.Name, rdo042BRIVIVEL140F010.Name))    '漢字検索
            aryEmp.Add(New DictionaryEntry(rdo043BRIVIVEL140F010.Name, rdo043BRIVIVEL140F010.Name))    '比較方法
            aryEmp.Add(New DictionaryEntry(rdo047BRIVIVEL140F010.Name, rdo047BRIVIVEL140F010.Name))    '前方一致
            aryEmp.Add(New DictionaryEntry(rdo048BRIVIVEL140F010.Name, rdo048BRIVIVEL140F010.Name))    '完全一致

            ' In KANZI_SEARCH mode no owner control is passed, so the saved values are kept apart
            ' from those stored under _OwnerCtl; FormClosing makes the same choice when saving.
            If SearchMode = Enum_Mode.KANZI_SEARCH Then
                LoadLastValue(aryEmp, Nothing)
            Else
                LoadLastValue(aryEmp, _OwnerCtl)
            End If

            'Modeによって画面を制御
            Select Case SearchMode
                ' The defaults in this branch run after LoadLastValue, so a non-empty _PJapanese
                ' or _PPoint_code overrides the restored combo selection.
                Case Enum_Mode.NORMAL '新規画面表示
                    '閉じる、印刷、プレビュー、追加ボタン非表示
                    btn005BRIVIVEL140F010.Visible = False
                    btn006BRIVIVEL140F010.Visible = False
                    btn007BRIVIVEL140F010.Visible = False
                    btn008BRIVIVEL140F010.Visible = False
                    '注意書き
                    lbl052BRIVIVEL140F010.Visible = False

                    '手術分類のデフォルト設定
                    If String.IsNullOrEmpty(_PJapanese) Then
                    Else
                        ' OverWrite selects combo item 0 and NonOverWrite selects item 1; an empty
                        ' or other value keeps whatever LoadLastValue restored.
                        Select Case _PJapanese
                            Case clsConst.Enum_OverWrite.OverWrite
                                cmb002BRIVIVEL140F010.SelectedIndex = 0
                            Case clsConst.Enum_OverWrite.NonOverWrite
                                cmb002BRIVIVEL140F010.SelectedIndex = 1
                            Case Else
                        End Select
                    End If

                    '点数漢字コードのデフォルト設定
                    If String.IsNullOrEmpty(_PPoint_code) Then
                    Else
                        Select Case _PPoint_code
                            Case clsConst.Enum_OverWrite.OverWrite
                                cmb004BRIVIVEL140F010.SelectedIndex = 0
                            Case clsConst.Enum_OverWrite.NonOverWrite
                                cmb004BRIVIVEL140F010.SelectedIndex = 1
                            Case Else
                        End Select
                    End If
                ' Forces the first tab, checks rdo025 and fills the kanji text from _POpe_kanji,
                ' overriding any restored values, then applies the same combo defaults as NORMAL.
                Case Enum_Mode.KANZI_SEARCH '漢字検索画面
                    '初期値
                    tab020BRIVIVEL140F010.SelectedIndex = 0
                    'しない
                    rdo025BRIVIVEL140F010.Checked = True
                    '漢字名
                    txt031BRIVIVEL140F010.Text = _POpe_kanji
                    '閉じる、印刷、プレビュー、追加ボタン非表示
                    btn005BRIVIVEL140F010.Visible = False
                    btn006BRIVIVEL140F010.Visible = False
                    btn007BRIVIVEL140F010.Visible = False
                    btn008BRIVIVEL140F010.Visible = False
                    '注意書き
                    lbl052BRIVIVEL140F010.Visible = False

                    '手術分類のデフォルト設定
                    If String.IsNullOrEmpty(_PJapanese) Then
                    Else
                        Select Case _PJapanese
                            Case clsConst.Enum_OverWrite.OverWrite
                                cmb002BRIVIVEL140F010.SelectedIndex = 0
                            Case clsConst.Enum_OverWrite.NonOverWrite
                                cmb002BRIVIVEL140F010.SelectedIndex = 1
                            Case Else
                        End Select
                    End If

                    '点数漢字コードのデフォルト設定
                    If String.IsNullOrEmpty(_PPoint_code) Then
                    Else
                        Select Case _PPoint_code
                            Case clsConst.Enum_OverWrite.OverWrite
                                cmb004BRIVIVEL140F010.SelectedIndex = 0
                            Case clsConst.Enum_OverWrite.NonOverWrite
                                cmb004BRIVIVEL140F010.SelectedIndex = 1
                            Case Else
                        End Select
                    End If

                ' In addition mode both combos and their labels are hidden, but their values are
                ' still read into the result when the form closes.
                Case Enum_Mode.ADDITION '追加
                    '閉じる、印刷、プレビューボタンは非表示
                    btn005BRIVIVEL140F010.Visible = False
                    btn006BRIVIVEL140F010.Visible = False
                    btn007BRIVIVEL140F010.Visible = False
                    '日本語、対象項目は選択不能にする
                    lbl001BRIVIVEL140F010.Visible = False
                    cmb002BRIVIVEL140F010.Visible = False
                    lbl003BRIVIVEL140F010.Visible = False
                    cmb004BRIVIVEL140F010.Visible = False
                    '確定ボタンは非表示
                    btn004BRIVIVEL000F010.Visible = False

                ' Extraction mode hides the confirm and add buttons and the combos, and relabels
                ' btn005BRIVIVEL000F010 to show it ends the screen with F12; it is also the only
                ' mode whose close skips backForm.
                Case Enum_Mode.EXTRACTION '抽出
                    '確定、追加ボタンは非表示
                    btn004BRIVIVEL000F010.Visible = False
                    btn008BRIVIVEL140F010.Visible = False
                    '日本語、対象項目は選択不能にする
                    lbl001BRIVIVEL140F010.Visible = False
                    cmb002BRIVIVEL140F010.Visible = False
                    lbl003BRIVIVEL140F010.Visible = False
                    cmb004BRIVIVEL140F010.Visible = False
                    '注意書き
                    lbl052BRIVIVEL140F010.Visible = False
                    '閉じるボタンに"終了(F12)"と表示
                    btn005BRIVIVEL000F010.Text = "終了" & vbCrLf & "(F12)"

                ' Any other mode keeps the designer layout.
                Case Else
            End Select

            '表示内容の初期化
            lbl053BRIVIVEL140F010.Text = Nothing
            '一覧の結果をクリア
            dgv037BRIVIVEL140F010.DataSource = getMTM_OPE_LGRP()
            ' Binds the grid to a fresh getMTM_OPE_LGRP result and clears the selection the grid
            ' makes by default, so no row starts out selected.
            dgv037BRIVIVEL140F010.ClearSelection()

            'フォーカスを設定
            SetFocus(False)

            '画面表示中
            Shown_Flg = True

        Catch ex As Exception
            ' Shown_Flg is still False here, so the FormClosing raised by EndProc takes the cancel
            ' path and does not save values.
            ErrorProc(ex, True)
            EndProc()
        End Try

    End Sub
#End Region

#Region "フォームクロス処理"

    ''' <summary>
    ''' Form_FormClosing
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL140F010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The closing path depends on Shown_Flg, SearchMode and whether the save succeeded. A
        ' failure either cancels the close or is collected in ex1 and reported once in Finally.
        Me.log(clsSysMst.logLevel.NRM, "BRIVIVEL140F010_FormClosing", "手術名検索画面＿終了処理 Start")

        Dim aryEmp As System.Collections.ArrayList = Nothing
        Dim aryTmp As ArrayList = Nothing
        Dim ex1 As Exception = Nothing
        Try
            ' Built identically to the list in the Shown handler so each control is saved under
            ' the key it was restored from.
            aryEmp = New System.Collections.ArrayList
            aryEmp.Add(New DictionaryEntry(clsConst.CST_MNGSIGN_F, rdo010BRIVIVEL140F010.Name))         '「F」
            aryEmp.Add(New DictionaryEntry(clsConst.CST_MNGSIGN_U, rdo011BRIVIVEL140F010.Name))         '「U」
            aryEmp.Add(New DictionaryEntry(clsConst.CST_MNGSIGN_A, rdo012BRIVIVEL140F010.Name))         '「A」

            'Grpの数分繰り返し
            aryEmp.Add(New DictionaryEntry(clsConst.CST_DSP_GRP1_FLG, chk014BRIVIVEL140F010.Name))        'GRP1チェック
            aryEmp.Add(New DictionaryEntry(clsConst.CST_DSP_GRP2_FLG, chk015BRIVIVEL140F010.Name))        'GRP2チェック
            aryEmp.Add(New DictionaryEntry(clsConst.CST_DSP_GRP3_FLG, chk016BRIVIVEL140F010.Name))        'GRP3チェック
            aryEmp.Add(New DictionaryEntry(clsConst.CST_DSP_GRP4_FLG, chk017BRIVIVEL140F010.Name))        'GRP4チェック
            aryEmp.Add(New DictionaryEntry(clsConst.CST_DSP_GRP5_FLG, chk018BRIVIVEL140F010.Name))        'GRP5チェック

            aryEmp.Add(New DictionaryEntry(cmb002BRIVIVEL140F010.Name, cmb002BRIVIVEL140F010.Name))       '日本語
            aryEmp.Add(New DictionaryEntry(cmb004BRIVIVEL140F010.Name, cmb004BRIVIVEL140F010.Name))    '対象項目

            aryEmp.Add(New DictionaryEntry(chk019BRIVIVEL140F010.Name, chk019BRIVIVEL140F010.Name))       '有効チェック
            aryEmp.Add(New DictionaryEntry(tab020BRIVIVEL140F010.Name, tab020BRIVIVEL140F010.Name))       'タブ項目
            aryEmp.Add(New DictionaryEntry(rdo023BRIVIVEL140F010.Name, rdo023BRIVIVEL140F010.Name))        '漢字名昇順
            aryEmp.Add(New DictionaryEntry(rdo024BRIVIVEL140F010.Name, rdo024BRIVIVEL140F010.Name))        '漢字名降順
            aryEmp.Add(New DictionaryEntry(rdo025BRIVIVEL140F010.Name, rdo025BRIVIVEL140F010.Name))        '表示チェック
            aryEmp.Add(New DictionaryEntry(rdo026BRIVIVEL140F010.Name, rdo026BRIVIVEL140F010.Name))        'ソートチェック
            aryEmp.Add(New DictionaryEntry(rdo027BRIVIVEL140F010.Name, rdo027BRIVIVEL140F010.Name))
            aryEmp.Add(New DictionaryEntry(rdo028BRIVIVEL140F010.Name, rdo028BRIVIVEL140F010.Name))
            aryEmp.Add(New DictionaryEntry(rdo029BRIVIVEL140F010.Name, rdo029BRIVIVEL140F010.Name))        'ソートチェック
            aryEmp.Add(New DictionaryEntry(lik034BRIVIVEL140F010.Name, lik034BRIVIVEL140F010.Name))        '漢字検索選択
            aryEmp.Add(New DictionaryEntry(rdo041BRIVIVEL140F010.Name, rdo041BRIVIVEL140F010.Name))        '漢字項目
            aryEmp.Add(New DictionaryEntry(rdo042BRIVIVEL140F010.Name, rdo042BRIVIVEL140F010.Name))        '漢字検索
            aryEmp.Add(New DictionaryEntry(rdo043BRIVIVEL140F010.Name, rdo043BRIVIVEL140F010.Name))        '比較方法
            aryEmp.Add(New DictionaryEntry(rdo047BRIVIVEL140F010.Name, rdo047BRIVIVEL140F010.Name))        '前方一致
            aryEmp.Add(New DictionaryEntry(rdo048BRIVIVEL140F010.Name, rdo048BRIVIVEL140F010.Name))        '完全一致

            ' Values are saved and results returned only if the Shown handler finished; otherwise
            ' the owner is told the dialog was cancelled.
            If Shown_Flg Then
                'デフォルトデータの保存
                Try
                    If SearchMode = Enum_Mode.KANZI_SEARCH Then
                        SaveLastValue(aryEmp, Nothing, False)
                    Else
                        SaveLastValue(aryEmp, _OwnerCtl, False)
                    End If
                Catch ex As Exception
                    ' A save failure is held rather than thrown, so the mode check below can
                    ' decide whether it blocks the close.
                    ex1 = ex
                End Try

                '追加or修正後戻る場合
                If (SearchMode <> Enum_Mode.EXTRACTION) Then
                    ' Outside extraction mode a failed save blocks the close. Exit Sub still runs
                    ' Finally, which reports ex1 and, because e.Cancel is True, keeps every member
                    ' so the form stays usable.
                    If (ex1 IsNot Nothing) Then
                        '終了処理未可の場合
                        e.Cancel = True
                        Exit Sub
                    End If

                    Try
                        aryTmp = New ArrayList
                        ' Result layout: index 0 is the cmb002 value, index 1 the cmb004 value,
                        ' and then each Returnsar item in order.
                        aryTmp.Add(cmb002BRIVIVEL140F010.SelectedValue)
                        aryTmp.Add(cmb004BRIVIVEL140F010.SelectedValue)
                        If Returnsar IsNot Nothing AndAlso Returnsar.Count > 0 Then
                            For Each ary As Object In Returnsar
                                aryTmp.Add(ary)
                            Next
                        End If
                        ' The record gets its value before backForm runs, so the owner receives
                        ' the assembled list together with the OK return code.
                        _MTM_OPE_NMOneRec.Value() = aryTmp
                        fret = Enum_FormReturn.OK
                        OwnerForm.backForm(False, fret, _MTM_OPE_NMOneRec)
                        setCloseFlg()
                    Catch ex As Exception
                        ' A failure while returning the result keeps the form open. The rethrow
                        ' reaches the outer Catch, which stores it in ex1 for reporting in
                        ' Finally.
                        e.Cancel = True
                        Throw
                    End Try
                Else
                    ' In extraction mode the form always closes, even after a failed save, but the
                    ' start status is released only when the save succeeded and pbExclusive is
                    ' False.
                    setCloseFlg()
                    If ex1 Is Nothing Then
                        If Not pbExclusive Then
                            delStartStatus()
                        End If
                    End If
                End If
            Else
                ' The Shown handler did not finish, so nothing is saved and no selection is
                ' returned.
                setCloseFlg()
                If (SearchMode <> Enum_Mode.EXTRACTION) Then
                    ' The cancel flag is set before backForm so the owner can tell this return
                    ' apart from a confirmed one.
                    OwnerForm.setCancelFlg(True)
                    OwnerForm.backForm(False)
                Else
                    If Not pbExclusive Then
                        delStartStatus()
                    End If
                End If

            End If

            ' The grids are unbound before the tables below are disposed, so no grid is left bound
            ' to a disposed table.
            dgv037BRIVIVEL140F010.DataSource = Nothing
            dgv038BRIVIVEL140F010.DataSource = Nothing
            dgv051BRIVIVEL140F010.DataSource = Nothing

            '注:パラメータで渡った参照はメンバ内にincrefして使用しているので
            'このフォーム内でdisposeすると呼び出し側でdisposeできない状態になります
            'ので，ここではdisposeしないことにしました
            If DataMTM_OPE_NM IsNot Nothing Then DataMTM_OPE_NM.Dispose()
            If DataMTM_OPE_NM_SE IsNot Nothing Then DataMTM_OPE_NM_SE.Dispose()
            If DataMTM_OPE_NM_CH IsNot Nothing Then DataMTM_OPE_NM_CH.Dispose()
            If DataMTM_OPE_NM_M_GRP IsNot Nothing Then DataMTM_OPE_NM_M_GRP.Dispose()
            If DataMTM_OPE_NM_DIV_DSP_ITM IsNot Nothing Then DataMTM_OPE_NM_DIV_DSP_ITM.Dispose()

        Catch ex As Exception
            ex1 = ex
        Finally
            ' Reports the one stored failure, whether it came from the save, from returning the
            ' result or from the cleanup above.
            If ex1 IsNot Nothing Then
                ErrorProc(ex1, True)
            End If
            aryEmp = Nothing
            aryTmp = Nothing
            ex1 = Nothing

            ' Members are cleared only when the close goes ahead. A cancelled close keeps the
            ' tables, owner and result list so the user can continue working.
            If Not e.Cancel Then
                DataMTM_OPE_NM = Nothing
                DataMTM_OPE_NM_SE = Nothing
                DataMTM_OPE_NM_CH = Nothing
                DataMTM_OPE_NM_M_GRP = Nothing
                DataMTM_OPE_NM_DIV_DSP_ITM = Nothing
                cliGridSort = Nothing
                cliGridStyle = Nothing
                Returnsar = Nothing
                cliCom = Nothing
                OwnerForm = Nothing
            End If

        End Try

    End Sub

#End Region

#Region "確定ボタンクリック"
    ''' <summary>
    ''' Click_確定ボタン(btn004BRIVIVEL000F010)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn004BRIVIVEL000F010.Click
        ' Commits through UpdProc with the wait cursor shown; Finally restores the cursor whether
        ' or not UpdProc fails.
        Me.log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F010_Click", "確定ボタンクリック Start")
        Try
            '砂時計表示
            Cursor = Cursors.WaitCursor
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            '元に戻る
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "閉じるボタンクリック"
    ''' <summary>
    ''' Click_閉じるボタン(btn005BRIVIVEL000F010)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn005BRIVIVEL000F010.Click
        Me.log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")
        Try
            '砂時計表示
            Cursor = Cursors.WaitCursor
            ' Closing goes through EndProc, which leads into the FormClosing handler above. This
            ' is btn005 of BRIVIVEL000F010, a different control from the btn005BRIVIVEL140F010
            ' preview button further down.
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            '元に戻る
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "追加処理"
    ''' <summary>
    ''' Click_追加ボタン(btn008BRIVIVEL140F010)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn008BRIVIVEL140F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn008BRIVIVEL140F010.Click
        Me.log(clsSysMst.logLevel.NRM, "btn008BRIVIVEL140F010_Click", "追加ボタンクリック Start")
        Try
            '砂時計表示
            Cursor = Cursors.WaitCursor
            ' Focus is reset only after AddProc returns without an exception; on failure the error
            ' is reported and focus is left as it was.
            AddProc()
            'フォーカスを設定
            SetFocus(True)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            '元に戻る
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "印刷処理"
    ''' <summary>
    ''' Click_印刷ボタン(btn006BRIVIVEL140F010)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn006BRIVIVEL140F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn006BRIVIVEL140F010.Click
        Me.log(clsSysMst.logLevel.NRM, "btn006BRIVIVEL140F010_Click", "印刷ボタンクリック Start")

        Try
            ' Printing needs a current cell with a valid column in dgv051; otherwise message E0010
            ' is shown and nothing is printed.
            If dgv051BRIVIVEL140F010.CurrentCell Is Nothing _
            OrElse dgv051BRIVIVEL140F010.CurrentCell.ColumnIndex < 0 Then
                showMsg("E0010", New String() {})
            Else
                ' The Using block disposes the report object after each run, and the True argument
                ' is the only thing that differs from the preview handler.
                Using obj As New BRIVIVEL140R010(Me)
                    obj.Prn_OPE_NM_search(dgv051BRIVIVEL140F010, True)
                End Using
            End If

            'フォーカスを設定
            SetFocus(False)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Click_プレビューボタン(btn005BRIVIVEL140F010)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn005BRIVIVEL140F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn005BRIVIVEL140F010.Click
        Me.log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL140F010_Click", "プレビューボタンクリック Start")

        Try
            ' Applies the same current-cell check as printing, then calls the same report method
            ' with False.
            If dgv051BRIVIVEL140F010.CurrentCell Is Nothing _
            OrElse dgv051BRIVIVEL140F010.CurrentCell.ColumnIndex < 0 Then
                showMsg("E0010", New String() {})
            Else
                Using obj As New BRIVIVEL140R010(Me)
                    obj.Prn_OPE_NM_search(dgv051BRIVIVEL140F010, False)
                End Using
            End If

            'フォーカスを設定
            SetFocus(False)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region
End Class
