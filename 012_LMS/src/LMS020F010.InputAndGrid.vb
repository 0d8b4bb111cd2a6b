' Fills and clears the form's entry controls from the DataTable bound to grid dgv101LMS020F010,
' and keeps that grid's selection and colours in step with the code typed in txt004. setInput
' finds the row whose MNGITEM_CD matches the typed code, or the code chosen in the copy-source
' combo cmb119, and copies its values into the controls. delInput empties the same controls. Both
' also keep the form's PATIENT_NO position, digit count and duplication-check fields in step with
' the item shown. getGridCount and selGridRecord locate and scroll to grid rows, and ColorSet
' tints each row from its stored colour components. setDivTipe_Enable,
' setCopySourceMngItemCmb_Enabled and chkLTMCopy lock or unlock controls, and ask before copying,
' depending on whether the typed code already has a stored record.
Partial Public Class LMS020F010
    Inherits LMS000F010

    '------------------------------------------------------------
    '画面定数 ADD START
    '------------------------------------------------------------

    '------------------------------------------------------------
    '画面定数 ADD END
    '------------------------------------------------------------

    '------------------------------------------------------------
    'クラス宣言定義部
    '------------------------------------------------------------

    '---------------------------------------------------------------------
    'プロシージャ①関数全般
    '---------------------------------------------------------------------
    ''' <summary>
    ''' 各入力項目クリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub delInput()

        log(TELREMEX.clsSysMst.logLevel.NRM, "delInput", "各入力項目クリア処理 Start")

        Try
            ' Empties every entry field, check box and combo text so a new code can be entered on
            ' a blank form. Unlike the no-match branch of setInput, the two division input-type
            ' combos become empty here rather than showing the ChkOff text.
            Me.txt004LMS020F010.Text = Nothing
            Me.txt006LMS020F010.Text = Nothing
            Me.txt008LMS020F010.Text = Nothing
            Me.txt011LMS020F010.Text = Nothing
            Me.txt013LMS020F010.Text = Nothing
            Me.cmb102LMS020F010.Text = Nothing
            Me.txt020LMS020F010.Text = Nothing
            Me.txt022LMS020F010.Text = Nothing
            Me.cmb104LMS020F010.Text = Nothing
            Me.txt033LMS020F010.Text = Nothing
            Me.txt035LMS020F010.Text = Nothing
            Me.chk037LMS020F010.Checked = False
            Me.txt057LMS020F010.Text = Nothing
            Me.txt059LMS020F010.Text = Nothing
            Me.chk061LMS020F010.Checked = False
            Me.chk110LMS020F010.Checked = False
            Me.txt040LMS020F010.Text = Nothing
            Me.txt042LMS020F010.Text = Nothing
            Me.txt052LMS020F010.Text = Nothing
            Me.txt054LMS020F010.Text = Nothing
            Me.txt064LMS020F010.Text = Nothing
            Me.txt066LMS020F010.Text = Nothing
            Me.txt076LMS020F010.Text = Nothing
            Me.txt078LMS020F010.Text = Nothing
            Me.txt045LMS020F010.Text = Nothing
            Me.txt049LMS020F010.Text = Nothing
            Me.txt069LMS020F010.Text = Nothing
            Me.txt073LMS020F010.Text = Nothing
            Me.txt081LMS020F010.Text = Nothing
            Me.txt085LMS020F010.Text = Nothing
            Me.txt088LMS020F010.Text = Nothing
            Me.txt092LMS020F010.Text = Nothing
            Me.lbl094LMS020F010.Text = Nothing

            ' The colour sample label goes back to the system control colour, which is also what
            ' setInput uses when no row matches.
            Me.lbl094LMS020F010.BackColor = System.Drawing.SystemColors.Control

            Me.num096LMS020F010.Text = Nothing
            Me.cmb099LMS020F010.Text = Nothing
            Me.txt107LMS020F010.Text = Nothing
            Me.txt109LMS020F010.Text = Nothing
            Me.chk112LMS020F010.Checked = False
            Me.txt115LMS020F010.Text = Nothing
            Me.txt117LMS020F010.Text = Nothing

            ' The PATIENT_NO and duplication settings live in form fields rather than controls and
            ' are filled by setInput from the matched row. Resetting them to ChkOff and zero stops
            ' a cleared form from carrying the previous item's rules.
            Me.rPatinetNoSetFlg = CStr(TELREMEX.clsConst.Enum_Chk.ChkOff)
            Me.rPatinetNoStaPos = 0
            Me.rPatinetNoDigits = 0
            Me.rDupliCationChkFlg = CStr(TELREMEX.clsConst.Enum_Chk.ChkOff)

            Me.cmb122LMS020F010.Text = Nothing

        Catch ex As Exception
            ' Exceptions are rethrown unchanged, so the caller handles them; every method below
            ' follows the same pattern.
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 各入力項目表示
    ''' </summary>
    ''' <param name="initialflg">初期化フラグ(デフォルトFalse)</param>
    ''' <remarks>true:初期処理</remarks>
    Private Sub setInput(Optional ByVal initialflg As Boolean = False)

        log(TELREMEX.clsSysMst.logLevel.NRM, "setInput", "各入力項目表示 Start")

        Try
            ' When the grid has no bound table nothing changes, and the form keeps whatever it
            ' showed before.
            If Me.dgv101LMS020F010.DataSource IsNot Nothing Then
                Dim dt101 As DataTable
                dt101 = CType(Me.dgv101LMS020F010.DataSource, DataTable)

                Dim dr101() As DataRow
                ' With initialflg False the lookup key is the typed code in txt004; with True it
                ' is the code chosen in copy-source combo cmb119. Either text passes through
                ' cliCom.getDtItmValue before being quoted into the MNGITEM_CD filter.
                If initialflg = False Then
                    'データ取得
                    dr101 = dt101.Select("MNGITEM_CD='" & cliCom.getDtItmValue(Me.txt004LMS020F010.Text) & "'")
                Else
                    'コンボボックス変更時データ取得
                    dr101 =
                dt101.Select("MNGITEM_CD='" & cliCom.getDtItmValue(Me.cmb119LMS020F010.Text) & "'")
                End If

                dt101 = Nothing

                ' Fields are filled only when exactly one row matches and focus is not on
                ' btn006LMS000F010. No match, several matches, or that button being active all
                ' fall to the clearing branch below.
                If dr101.Length = 1 And (Not Me.ActiveControl.Name = Me.btn006LMS000F010.Name) Then
                    'データの取得ができた場合、表示
                    If Not initialflg Then
                        Me.txt006LMS020F010.Text = dr101(0)("MNGITEM_NM").ToString
                        Me.txt008LMS020F010.Text = dr101(0)("MNGITEM_RNM").ToString

                        cliCom.setComboValue(Me.cmb122LMS020F010, chkNULL(dr101(0)("MNGITEM_GRP_CD").ToString()))

                        Me.txt011LMS020F010.Text = dr101(0)("DIV1TITLE").ToString
                        Me.txt013LMS020F010.Text = dr101(0)("DIV1TITLE_RNM").ToString
                        Me.cmb102LMS020F010.Text = dr101(0)("DIV1TEXT_FLG").ToString
                        Me.txt020LMS020F010.Text = dr101(0)("DIV2TITLE").ToString
                        Me.txt022LMS020F010.Text = dr101(0)("DIV2TITLE_RNM").ToString
                        Me.cmb104LMS020F010.Text = dr101(0)("DIV2TEXT_FLG").ToString
                    End If

                    Me.txt033LMS020F010.Text = dr101(0)("DATE1TITLE").ToString
                    Me.txt035LMS020F010.Text = dr101(0)("DATE1TITLE_RNM").ToString
                    ' The flag text is converted to a number and compared with ChkOff, so any
                    ' value other than ChkOff ticks the box. A blank or non-numeric value makes
                    ' CDbl throw, and that exception reaches the caller.
                    If CDbl(dr101(0)("DATE1NEED_FLG").ToString) = CInt(TELREMEX.clsConst.Enum_Chk.ChkOff) Then
                        Me.chk037LMS020F010.Checked = False
                    Else
                        Me.chk037LMS020F010.Checked = True
                    End If

                    Me.txt057LMS020F010.Text = dr101(0)("DATE2TITLE").ToString
                    Me.txt059LMS020F010.Text = dr101(0)("DATE2TITLE_RNM").ToString
                    If CDbl(dr101(0)("DATE2NEED_FLG").ToString) = CInt(TELREMEX.clsConst.Enum_Chk.ChkOff) Then
                        Me.chk061LMS020F010.Checked = False
                    Else
                        Me.chk061LMS020F010.Checked = True
                    End If

                    'チェックボックスチェック時ON(-1)
                    If CDbl(dr101(0)("BYOREKINONEED_FLG").ToString) = -1 Then
                        Me.chk110LMS020F010.Checked = True
                    Else
                        Me.chk110LMS020F010.Checked = False
                    End If

                    Me.txt040LMS020F010.Text = dr101(0)("MNGITEMCMB1TITLE").ToString
                    Me.txt042LMS020F010.Text = dr101(0)("MNGITEMCMB1TITLE_RNM").ToString

                    Me.txt052LMS020F010.Text = dr101(0)("MNGITEMCMB2TITLE").ToString
                    Me.txt054LMS020F010.Text = dr101(0)("MNGITEMCMB2TITLE_RNM").ToString

                    Me.txt064LMS020F010.Text = dr101(0)("MNGITEMTEXT1TITLE").ToString
                    Me.txt066LMS020F010.Text = dr101(0)("MNGITEMTEXT1TITLE_RNM").ToString

                    Me.txt076LMS020F010.Text = dr101(0)("MNGITEMTEXT2TITLE").ToString
                    Me.txt078LMS020F010.Text = dr101(0)("MNGITEMTEXT2TITLE_RNM").ToString

                    Me.txt045LMS020F010.Text = dr101(0)("MNGITEMCHK1TITLE").ToString
                    Me.txt049LMS020F010.Text = dr101(0)("MNGITEMCHK1TITLE1").ToString

                    Me.txt069LMS020F010.Text = dr101(0)("MNGITEMCHK2TITLE").ToString
                    Me.txt073LMS020F010.Text = dr101(0)("MNGITEMCHK2TITLE1").ToString

                    Me.txt081LMS020F010.Text = dr101(0)("MNGITEMCHK3TITLE").ToString
                    Me.txt085LMS020F010.Text = dr101(0)("MNGITEMCHK3TITLE1").ToString

                    Me.txt088LMS020F010.Text = dr101(0)("MNGITEMCHK4TITLE").ToString
                    Me.txt092LMS020F010.Text = dr101(0)("MNGITEMCHK4TITLE1").ToString

                    ' The sample colour is built from three stored components, each passed through
                    ' chkcolorCD_NULL. Color.FromArgb throws if any resulting value lies outside 0
                    ' to 255.
                    Me.lbl094LMS020F010.BackColor = System.Drawing.Color.FromArgb(chkcolorCD_NULL(dr101(0)("COLOR_CD_R")), _
                                           chkcolorCD_NULL(dr101(0)("COLOR_CD_G")), _
                                           chkcolorCD_NULL(dr101(0)("COLOR_CD_B")))
                    ' In copy-source mode only the source item's colour is previewed; its name is
                    ' not written onto the sample label.
                    If Not initialflg Then
                        Me.lbl094LMS020F010.Text = dr101(0)("MNGITEM_NM").ToString
                    Else
                        Me.lbl094LMS020F010.Text = ""
                    End If

                    Me.num096LMS020F010.Text = dr101(0)("DSPORDER").ToString
                    Me.cmb099LMS020F010.Text = dr101(0)("FIXED_CD1").ToString

                    Me.txt107LMS020F010.Text = dr101(0)("BYOREKITITLE").ToString
                    Me.txt109LMS020F010.Text = dr101(0)("BYOREKITITLE_RNM").ToString
                    ' As with BYOREKINONEED_FLG, only the stored value -1 ticks this box, and 0, 1
                    ' or any other number leaves it clear. This differs from the two date flags,
                    ' which are ticked by anything but ChkOff.
                    If CDbl(dr101(0)("DOCTORDSP_FLG").ToString) = -1 Then
                        Me.chk112LMS020F010.Checked = True
                    Else
                        Me.chk112LMS020F010.Checked = False
                    End If

                    Me.txt115LMS020F010.Text = dr101(0)("MNGITEMTEXT3TITLE").ToString
                    Me.txt117LMS020F010.Text = dr101(0)("MNGITEMTEXT3TITLE_RNM").ToString

                    'PATIENT_NO設定
                    Me.rPatinetNoSetFlg = dr101(0)("PATIENT_NO_SET_FLG").ToString
                    ' Start position and digit count are passed through chkPatientNo_NULL before
                    ' being stored in form fields.
                    Me.rPatinetNoStaPos = chkPatientNo_NULL(dr101(0)("PATIENT_NO_STA_POS").ToString)
                    Me.rPatinetNoDigits = chkPatientNo_NULL(dr101(0)("PATIENT_NO_DIGITS").ToString)

                    '重複チェック
                    Me.rDupliCationChkFlg = dr101(0)("DUPLICATION_CHK_FLG").ToString

                    ' setDetailBtnEnabled is called in both branches, after all controls and
                    ' form-level settings have been updated for the current result.
                    setDetailBtnEnabled()

                    ' For a code typed by the user, setDivTipe_Enable(1) locks the division
                    ' input-type combos, and a division's text boxes stay editable only where its
                    ' title is filled. Copy-source mode skips this call, so the enabled state is
                    ' left as it was.
                    If initialflg = False Then
                        setDivTipe_Enable(1)
                    End If
                Else
                    ' No single match: every field is blanked, the two input-type combos are set
                    ' to the ChkOff text instead of being emptied, and the group combo gets an
                    ' empty value through setComboValue.
                    Me.txt006LMS020F010.Text = ""
                    Me.txt008LMS020F010.Text = ""
                    Me.txt011LMS020F010.Text = ""
                    Me.txt013LMS020F010.Text = ""
                    Me.cmb102LMS020F010.Text = CStr(TELREMEX.clsConst.Enum_Chk.ChkOff)
                    Me.txt020LMS020F010.Text = ""
                    Me.txt022LMS020F010.Text = ""
                    Me.cmb104LMS020F010.Text = CStr(TELREMEX.clsConst.Enum_Chk.ChkOff)
                    Me.txt033LMS020F010.Text = ""
                    Me.txt035LMS020F010.Text = ""
                    Me.chk037LMS020F010.Checked = False
                    Me.txt057LMS020F010.Text = ""
                    Me.txt059LMS020F010.Text = ""
                    Me.chk061LMS020F010.Checked = False
                    Me.chk110LMS020F010.Checked = False
                    Me.txt040LMS020F010.Text = ""
                    Me.txt042LMS020F010.Text = ""
                    Me.txt052LMS020F010.Text = ""
                    Me.txt054LMS020F010.Text = ""
                    Me.txt064LMS020F010.Text = ""
                    Me.txt066LMS020F010.Text = ""
                    Me.txt076LMS020F010.Text = ""
                    Me.txt078LMS020F010.Text = ""
                    Me.txt045LMS020F010.Text = ""
                    Me.txt049LMS020F010.Text = ""
                    Me.txt069LMS020F010.Text = ""
                    Me.txt073LMS020F010.Text = ""
                    Me.txt081LMS020F010.Text = ""
                    Me.txt085LMS020F010.Text = ""
                    Me.txt088LMS020F010.Text = ""
                    Me.txt092LMS020F010.Text = ""
                    Me.lbl094LMS020F010.Text = ""

                    Me.lbl094LMS020F010.BackColor = System.Drawing.SystemColors.Control

                    Me.num096LMS020F010.Text = ""
                    Me.cmb099LMS020F010.Text = ""
                    Me.txt107LMS020F010.Text = ""
                    Me.txt109LMS020F010.Text = ""
                    Me.chk112LMS020F010.Checked = False
                    Me.txt115LMS020F010.Text = ""
                    Me.txt117LMS020F010.Text = ""
                    cliCom.setComboValue(Me.cmb122LMS020F010, "")

                    'PATIENT_NO設定
                    Me.rPatinetNoSetFlg = CStr(TELREMEX.clsConst.Enum_Chk.ChkOff)
                    Me.rPatinetNoStaPos = 0
                    Me.rPatinetNoDigits = 0

                    '重複チェック
                    Me.rDupliCationChkFlg = CStr(TELREMEX.clsConst.Enum_Chk.ChkOff)


                    setDetailBtnEnabled()

                    If initialflg = False Then
                        ' ChkOff is passed as the flag. setDivTipe_Enable acts only on 0 (enable
                        ' everything) and 1 (lock the combos); any other value changes nothing.
                        setDivTipe_Enable(CInt(TELREMEX.clsConst.Enum_Chk.ChkOff))

                        '新規モード時、複写元選択クリア時の再描画処理
                        If Me.cmb119LMS020F010.SelectedIndex > 0 Then
                            setInput(True)
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' データの有無チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkDataCount() As Boolean

        log(TELREMEX.clsSysMst.logLevel.NRM, "chkDataCount", "データの有無チェック Start")

        Try
            ' Uses the same MNGITEM_CD filter as setInput. When the grid has no bound table no
            ' value is assigned, so the function returns the Boolean default False.
            If Me.dgv101LMS020F010.DataSource IsNot Nothing Then
                Dim dt101 As DataTable = CType(Me.dgv101LMS020F010.DataSource, DataTable)
                Dim dr101() As DataRow = dt101.Select("MNGITEM_CD='" & cliCom.getDtItmValue(Me.txt004LMS020F010.Text) & "'")
                dt101 = Nothing

                ' Two or more matching rows return False, exactly as no match does.
                If dr101.Length = 1 Then
                    chkDataCount = True
                Else
                    chkDataCount = False
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Function

    ''' <summary>
    ''' グリッドの選択レコード取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getGridCount() As Integer

        log(TELREMEX.clsSysMst.logLevel.NRM, "getGridCount", "グリッドの選択レコード取得 Start")

        Try
            ' Returns 0 when no row matches, which callers cannot tell apart from a match in the
            ' first row.
            getGridCount = 0
            Dim rCode As String

            ' Every row is scanned without stopping, so when several rows match, the last matching
            ' index is returned.
            For Index As Integer = 0 To dgv101LMS020F010.RowCount - 1
                rCode = CStr(dgv101LMS020F010.Rows(Index).Cells(0).Value)
                ' Column 0 is compared with the typed code under the current culture, ignoring
                ' case, kana type and width. For example, typing ａ０１ in full width matches a row
                ' whose code is A01.
                If (System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(Me.txt004LMS020F010.Text, rCode, System.Globalization.CompareOptions.IgnoreKanaType Or System.Globalization.CompareOptions.IgnoreWidth Or System.Globalization.CompareOptions.IgnoreCase) = 0) Then
                    getGridCount = Index
                End If
            Next

            Return getGridCount

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Function

    ''' <summary>
    ''' グリッドのレコード選択処理
    ''' </summary>
    ''' <param name="selectNo">選択番号</param>
    ''' <param name="Prc">処理フラグ</param>
    ''' <remarks></remarks>
    Private Sub selGridRecord(ByVal selectNo As Integer, ByVal Prc As Integer)

        log(TELREMEX.clsSysMst.logLevel.NRM, "selGridRecord", "グリッドのレコード選択処理 Start")

        Try
            Dim selectCount As Integer

            ' Prc 0 finds the row from the typed code and ignores the selectNo passed in. Prc 1
            ' treats selectNo as a row index. Any other Prc does nothing.
            Select Case Prc
                '初期化
                Case 0
                    selectNo = getGridCount()

                    ' A found index of 0 is handled like not found: the first row is selected if
                    ' the grid has any rows, and an empty grid is left untouched.
                    If selectNo <> 0 Then
                        ' FirstDisplayedScrollingRowIndex scrolls the grid so the selected row
                        ' becomes the top visible row.
                        dgv101LMS020F010.Rows(selectNo).Selected = True
                        'dgvの先頭データ設定　選択行を先頭に設定
                        dgv101LMS020F010.FirstDisplayedScrollingRowIndex = selectNo

                    Else
                        If dgv101LMS020F010.Rows.Count > 0 Then
                            dgv101LMS020F010.Rows(0).Selected = True
                            'dgvの先頭データ設定　最先頭の行を先頭に設定
                            dgv101LMS020F010.FirstDisplayedScrollingRowIndex = 0
                        End If
                    End If

                Case 1
                    selectCount = selectNo
                    ' Index 0 does nothing, an index equal to RowCount falls back to the last row,
                    ' a smaller index selects that row, and a larger one does nothing. With 5
                    ' rows, selectNo 5 selects row 4 and selectNo 7 is ignored.
                    If selectCount = 0 Then
                        'No Process
                    ElseIf selectCount = dgv101LMS020F010.RowCount Then
                        dgv101LMS020F010.Rows(dgv101LMS020F010.RowCount - 1).Selected = True
                        dgv101LMS020F010.FirstDisplayedScrollingRowIndex = dgv101LMS020F010.RowCount - 1
                    ElseIf selectCount < dgv101LMS020F010.RowCount Then
                        dgv101LMS020F010.Rows(selectNo).Selected = True
                        dgv101LMS020F010.FirstDisplayedScrollingRowIndex = selectNo
                    Else
                        'No Process
                    End If

                Case Else

            End Select

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    '------------------------------------------------------------
    '画面操作関連処理 ADD START
    '------------------------------------------------------------
    ''' <summary>
    ''' データグリッドを色コードの選択色に設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ColorSet()

        log(TELREMEX.clsSysMst.logLevel.NRM, "ColorSet", "データグリッドを色コードの選択色に設定 Start")

        Try
            Dim rowIdx As Integer
            Dim celIdx As Integer

            ' Only rows present at the time of the call are tinted, so it has to run after the
            ' grid is bound and again whenever its rows change.
            For rowIdx = 0 To dgv101LMS020F010.RowCount - 1

                '各行の指定列から色コードを取得し、選択色を設定
                For celIdx = 0 To 2

                    dgv101LMS020F010.Rows(rowIdx).Cells(celIdx).Style.BackColor =
            System.Drawing.Color.FromArgb(chkcolorCD_NULL(dgv101LMS020F010.Rows(rowIdx).Cells(Row_NM_COLOR_CD_R).Value),
                                          chkcolorCD_NULL(dgv101LMS020F010.Rows(rowIdx).Cells(Row_NM_COLOR_CD_G).Value),
                                          chkcolorCD_NULL(dgv101LMS020F010.Rows(rowIdx).Cells(Row_NM_COLOR_CD_B).Value))

                    ' The selection back colour equals the normal back colour, so a selected row
                    ' keeps showing its item colour instead of the default highlight, and its
                    ' selected text is drawn black.
                    dgv101LMS020F010.Rows(rowIdx).Cells(celIdx).Style.SelectionBackColor =
            System.Drawing.Color.FromArgb(chkcolorCD_NULL(dgv101LMS020F010.Rows(rowIdx).Cells(Row_NM_COLOR_CD_R).Value),
                                          chkcolorCD_NULL(dgv101LMS020F010.Rows(rowIdx).Cells(Row_NM_COLOR_CD_G).Value),
                                          chkcolorCD_NULL(dgv101LMS020F010.Rows(rowIdx).Cells(Row_NM_COLOR_CD_B).Value))

                    dgv101LMS020F010.Rows(rowIdx).Cells(celIdx).Style.SelectionForeColor = Color.Black

                Next celIdx
            Next rowIdx

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 区分入力形式選択の使用可・不可を設定
    ''' </summary>
    ''' <param name="Enable_FLG">0 = 使用可, 1 = 使用不可</param>
    ''' <remarks></remarks>
    Private Sub setDivTipe_Enable(ByVal Enable_FLG As Integer)

        log(TELREMEX.clsSysMst.logLevel.NRM, "setDivTipe_Enable", "区分入力形式選択の使用可・不可を設定 Start")

        Try
            ' Flag 0 enables every division control. Flag 1 disables both input-type combos and
            ' their labels, and each division's title and short-name boxes stay enabled only when
            ' its title box has text. Any other flag leaves all controls unchanged.
            Select Case Enable_FLG
                Case 0
                    Me.cmb102LMS020F010.Enabled = True        '区分1_入力形式_選択コンボボックス
                    Me.lbl103LMS020F010.Enabled = True        '区分1_入力形式_項目名ラベル
                    Me.cmb104LMS020F010.Enabled = True        '区分2_入力形式_選択コンボボックス
                    Me.lbl105LMS020F010.Enabled = True        '区分2_入力形式_項目名ラベル
                    Me.lbl105LMS020F010.Enabled = True
                    Me.txt011LMS020F010.Enabled = True        '区分1_ラベル項目名テキストボックス
                    Me.txt013LMS020F010.Enabled = True        '区分1_ラベル用略称テキストボックス
                    Me.txt020LMS020F010.Enabled = True        '区分2_ラベル項目名テキストボックス
                    Me.txt022LMS020F010.Enabled = True        '区分2_ラベル用略称テキストボックス
                Case 1
                    Me.cmb102LMS020F010.Enabled = False        '区分1_入力形式_選択コンボボックス
                    Me.lbl103LMS020F010.Enabled = False        '区分1_入力形式_項目名ラベル
                    Me.cmb104LMS020F010.Enabled = False        '区分2_入力形式_選択コンボボックス
                    Me.lbl105LMS020F010.Enabled = False        '区分2_入力形式_項目名ラベル

                    ' Example: an item with DIV1TITLE filled and DIV2TITLE empty keeps division
                    ' 1's two boxes editable and locks both of division 2's. This reads the box
                    ' text, so setInput fills the titles before calling here.
                    If String.IsNullOrEmpty(txt011LMS020F010.Text) Then
                        Me.txt011LMS020F010.Enabled = False        '区分1_ラベル項目名テキストボックス
                        Me.txt013LMS020F010.Enabled = False        '区分1_ラベル用略称テキストボックス
                    Else
                        Me.txt011LMS020F010.Enabled = True        '区分1_ラベル項目名テキストボックス
                        Me.txt013LMS020F010.Enabled = True        '区分1_ラベル用略称テキストボックス
                    End If

                    If String.IsNullOrEmpty(txt020LMS020F010.Text) Then
                        Me.txt020LMS020F010.Enabled = False        '区分2_ラベル項目名テキストボックス
                        Me.txt022LMS020F010.Enabled = False        '区分2_ラベル用略称テキストボックス
                    Else
                        Me.txt020LMS020F010.Enabled = True        '区分2_ラベル項目名テキストボックス
                        Me.txt022LMS020F010.Enabled = True        '区分2_ラベル用略称テキストボックス
                    End If
            End Select

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 複写元（管理物）選択の使用可・不可を設定
    ''' </summary>
    ''' <remarks>新規モード時利用</remarks>
    Private Sub setCopySourceMngItemCmb_Enabled()

        '複写元（管理物）コンボボックスの設定処理
        log(TELREMEX.clsSysMst.logLevel.NRM, "setCopySourceMngItemCmb_Enabled", "複写元（管理物）選択の使用可・不可を設定 Start")

        Dim rDatLTM_MNGITEM_OneRec As BRIVIVEL.datLTM_MNGITEM_OneRec = Nothing
        Try
            ' The typed code is looked up through m_cliLTM_MNGITEM. A returned record with a
            ' non-empty MNGITEM_CD means the item already exists, so the copy-source combo is
            ' locked; an unknown code leaves the combo open for choosing a source.
            rDatLTM_MNGITEM_OneRec = Me.m_cliLTM_MNGITEM.getMngItem_OneRec(Me.txt004LMS020F010.Text)

            If Not String.IsNullOrEmpty(rDatLTM_MNGITEM_OneRec.MNGITEM_CD) Then
                Me.cmb119LMS020F010.Enabled = False        '複写元CD 選択コンボボックス
            Else
                Me.cmb119LMS020F010.Enabled = True        '複写元CD 選択コンボボックス
            End If


        Catch ex As Exception
            Throw
        Finally

        End Try


    End Sub


    ''' <summary>
    ''' 関連マスタ複写チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkLTMCopy() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "chkLTMCopy", "関連マスタ複写チェック Start")
        Dim rDatLTM_MNGITEM_OneRec As BRIVIVEL.datLTM_MNGITEM_OneRec = Nothing

        ' Starts as False. It becomes True only when a copy source is chosen, the typed code has
        ' no stored record, and the user answers Yes to Q0005, whose default button is the second
        ' one.
        chkLTMCopy = False
        Try
            ' chkEnable is always True, so the branch below runs whenever the copy-source combo
            ' shows any text. A code that already has a stored record never reaches the
            ' confirmation.
            Dim chkEnable As Boolean = True

            '複写指定チェック
            If chkEnable = Not String.IsNullOrEmpty(Me.cmb119LMS020F010.Text) Then
                'マスタデータ複写元情報
                rDatLTM_MNGITEM_OneRec = Me.m_cliLTM_MNGITEM.getMngItem_OneRec(Me.txt004LMS020F010.Text)

                'データの有無チェック
                If String.IsNullOrEmpty(rDatLTM_MNGITEM_OneRec.MNGITEM_CD) Then
                    '複写確認メッセージ出力
                    If Me.confMsg("Q0005", MessageBoxDefaultButton.Button2, New String() {"複写", Nothing}) = MsgBoxResult.Yes Then
                        '登録
                        chkLTMCopy = True
                    End If
                End If
            Else
                '未選択の場合は何もしない
            End If


        Catch ex As Exception
            Throw
        Finally

        End Try
    End Function

    '------------------------------------------------------------
    '画面操作関連処理 ADD END
    '------------------------------------------------------------

End Class
