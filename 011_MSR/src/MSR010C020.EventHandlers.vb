Imports TELREMEX

Partial Public Class MSR010C020
    Inherits MSR.MSR000C020

    ''' <summary>
    ''' 医療機関マスター検索子画面呼び出し処理
    ''' </summary>
    ''' <param name="ctlName">実行コントロール名</param>
    Private Sub MedAgencyFromProc(ctlName As String)
        ' The log call is outside the Try. If TopLevelControl is not a frmBase, or the panel has
        ' no top-level control yet, the exception goes to the caller instead of to ErrorProc.
        DirectCast(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "MedAgencyFromProc", "医療機関検索処理 START")

        Try
            ' The previous lookup form reference is dropped before a new one is built. Returned
            ' lookup forms are disposed in rcvData, not here.
            fBRIVIVEL100F010 = Nothing
            ' The calling field's name is passed in so that rcvData can route the chosen value
            ' back to that same field.
            fBRIVIVEL100F010 = New BRIVIVEL.BRIVIVEL100F010(ctlName)

            'キー移動で画面遷移
            DirectCast(TopLevelControl, TELREMEX.frmBase).nextForm(fBRIVIVEL100F010)

        Catch ex As Exception
            ' ErrorProc handles the error here and nothing is rethrown. Clear and F1KeyProc
            ' rethrow instead, so a failure reaches their callers.
            DirectCast(TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 検索条件をすべてクリア
    ''' </summary>
    Public Overrides Sub Clear(Optional Focus As Boolean = True)
        ' Like the logging in MedAgencyFromProc, this runs before the Try, so a failing cast is
        ' not caught by the Catch below.
        DirectCast(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "Clear", "検索条件をすべてクリア START")
        Try
            ' The label shows the name that goes with the patient number; it is cleared here along
            ' with the other criteria.
            lbl030MSR010C020.Text = Nothing
            ' The label is cleared before the base clear runs, and the Focus flag is passed
            ' through unchanged.
            MyBase.Clear(Focus)

        Catch ex As Exception
            ' Rethrow keeps the original stack trace for the caller.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' ファンクション動作
    ''' </summary>
    Public Overrides Function F1KeyProc() As Boolean
        Try
            ' Only the focused field decides which lookup opens; fields not listed fall back to
            ' the base handling.
            Select Case ActiveControl.Name
                ' Only cmb426 and cmb439 open the medical-institution lookup on F1. cmb564 and
                ' cmb577 reach the same lookup only through their search buttons.
                Case cmb426MSR010C020.Name, cmb439MSR010C020.Name
                    MedAgencyFromProc(ActiveControl.Name)
                Case msk029MSR010C020.Name
                    ' The related-patient field opens the patient lookup. Its result returns
                    ' through the msk029 branch of rcvData.
                    BasicFromProc()
                Case Else
                    ' The base result is returned as is, so the base decides whether F1 counts as
                    ' handled for every other field.
                    Return MyBase.F1KeyProc
            End Select
            ' True means F1 was handled here.
            Return True

        Catch ex As Exception
            ' Errors from either lookup launcher propagate to whoever called F1KeyProc.
            Throw
        End Try

    End Function


    ''' <summary>
    ''' フォームリターン値受渡処理
    ''' </summary>
    ''' <param name="ret">フォームからの戻り値</param>
    ''' <param name="de">key:遷移元コントロール名
    ''' value:返り値
    ''' </param>
    Public Overrides Sub rcvData(ret As frmBase.Enum_FormReturn, de As System.Collections.DictionaryEntry)
        ' As in the other handlers, this log call is outside the Try block.
        DirectCast(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "rcvData", "画面遷移から戻ってきたときの処理 START")

        Try
            ' The key is the name of the field that opened the lookup, so it picks which field
            ' receives the result.
            Select Case de.Key
                ' A key that matches none of these names is ignored. In that case no field is
                ' updated and no lookup form is disposed.
                Case msk029MSR010C020.Name
                    ' On any result other than OK, the field keeps its old value. The lookup form
                    ' below is still disposed.
                    If ret = frmBase.Enum_FormReturn.OK Then
                        ' Value is late-bound here: the returned object must expose PATIENT_NO and
                        ' PATIENT_NM, or this fails at run time.
                        msk029MSR010C020.Text = de.Value.PATIENT_NO
                        ' This fills the name label directly from the lookup. Later, when focus
                        ' leaves the patient-number field, its Validated handler fills the label
                        ' again from isExist.
                        lbl030MSR010C020.Text = de.Value.PATIENT_NM
                        ' Focus returns to the field that started the lookup.
                        msk029MSR010C020.Select()
                    End If
                    '子画面破棄
                    If Not fBRIVIVEL010F010 Is Nothing Then
                        ' The field keeps its reference after Dispose. The next BasicFromProc call
                        ' replaces it with a new instance.
                        fBRIVIVEL010F010.Dispose()
                    End If

                ' All four medical-institution branches dispose the same field, because
                ' MedAgencyFromProc stores every medical-institution lookup in fBRIVIVEL100F010.
                Case cmb426MSR010C020.Name
                    If ret = frmBase.Enum_FormReturn.OK Then
                        ' For medical-institution lookups the returned value is the selection
                        ' itself and is set directly as SelectedValue.
                        cmb426MSR010C020.SelectedValue = de.Value
                        cmb426MSR010C020.Select()
                    End If
                    '子画面破棄
                    If Not fBRIVIVEL100F010 Is Nothing Then
                        ' The lookup form is disposed whether the user chose a value or cancelled.
                        fBRIVIVEL100F010.Dispose()
                    End If

                Case cmb439MSR010C020.Name
                    If ret = frmBase.Enum_FormReturn.OK Then
                        ' The returned value is assigned as SelectedValue, so it has to match a
                        ' value in this combo's list. That list was loaded from Enum_M_MedAgency
                        ' in Load.
                        cmb439MSR010C020.SelectedValue = de.Value
                        cmb439MSR010C020.Select()
                    End If
                    '子画面破棄
                    If Not fBRIVIVEL100F010 Is Nothing Then
                        fBRIVIVEL100F010.Dispose()
                    End If

                Case cmb564MSR010C020.Name
                    If ret = frmBase.Enum_FormReturn.OK Then
                        ' cmb564 and cmb577 follow the same pattern and are opened from btn563 and
                        ' btn576.
                        cmb564MSR010C020.SelectedValue = de.Value
                        cmb564MSR010C020.Select()
                    End If
                    '子画面破棄
                    If Not fBRIVIVEL100F010 Is Nothing Then
                        fBRIVIVEL100F010.Dispose()
                    End If

                Case cmb577MSR010C020.Name
                    If ret = frmBase.Enum_FormReturn.OK Then
                        cmb577MSR010C020.SelectedValue = de.Value
                        cmb577MSR010C020.Select()
                    End If
                    '子画面破棄
                    If Not fBRIVIVEL100F010 Is Nothing Then
                        fBRIVIVEL100F010.Dispose()
                    End If

            End Select

        Catch ex As Exception
            ' Exceptions from the late-bound member access or the Dispose calls are passed to the
            ' caller unchanged.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' コントロールロード（検索条件入力コントロールの登録、コンボボックスの一覧）
    ''' </summary>
    Private Sub MSR010C020_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' In the designer, this stops before any database access and before the frmBase cast.
        If DesignMode Then Exit Sub
        DirectCast(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.NRM, "MSR010C020_Load", "コントロールロード START")
        Try
            ' The parameterless call runs first. After it, the eight CONTROLS_ groups are
            ' registered one by one in the order listed.
            setSearchList()
            ' The array literal holds arrays of search inputs, and each element is one group
            ' passed whole to setSearchList.
            For Each ctls As clsMSRSearchInp() In {CONTROLS_001, CONTROLS_002, CONTROLS_003, CONTROLS_004, CONTROLS_005, CONTROLS_006, CONTROLS_007, CONTROLS_008}
                setSearchList(ctls)
            Next

            'コンボボックスの一覧（検索項目のマスタ、xx_CHK は有無、xx_FLG ははい・いいえ）
            setCombo(clsConst.getNotMatch(), cmb040MSR010C020, cmb052MSR010C020, cmb064MSR010C020, cmb093MSR010C020, cmb104MSR010C020, cmb162MSR010C020, cmb166MSR010C020,
                     cmb208MSR010C020, cmb259MSR010C020, cmb263MSR010C020, cmb287MSR010C020, cmb345MSR010C020, cmb413MSR010C020, cmb417MSR010C020, cmb486MSR010C020)
            ' Every combo in one setCombo call receives its own copy of the same list, so these
            ' twenty combos never share one DataTable.
            setCombo(clsConst.getExist(), cmb026MSR010C020, cmb044MSR010C020, cmb046MSR010C020, cmb048MSR010C020, cmb111MSR010C020, cmb188MSR010C020, cmb191MSR010C020,
                     cmb194MSR010C020, cmb197MSR010C020, cmb353MSR010C020, cmb381MSR010C020, cmb384MSR010C020, cmb387MSR010C020, cmb390MSR010C020, cmb393MSR010C020,
                     cmb420MSR010C020, cmb505MSR010C020, cmb507MSR010C020, cmb509MSR010C020, cmb515MSR010C020)
            setCombo(clsConst.getOnYseNo(True), cmb109MSR010C020, cmb173MSR010C020, cmb182MSR010C020, cmb228MSR010C020, cmb247MSR010C020, cmb249MSR010C020, cmb251MSR010C020,
                     cmb265MSR010C020, cmb273MSR010C020, cmb351MSR010C020, cmb362MSR010C020, cmb371MSR010C020, cmb540MSR010C020)

            ' A single clsComboCom instance builds every database-backed list below.
            Dim cmb As New BRIVIVEL.clsComboCom
            ' One clsDB instance serves all the combo and item queries. Using disposes it when the
            ' block ends, including when an exception leaves the block.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Each getCombo result is handed straight to setCombo, which disposes it after
                ' copying it into the combos.
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_X_Gender), cmb013MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_BloodType), cmb020MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Rh), cmb023MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Nnationality), cmb032MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Prefecture), cmb035MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_SmokinChk), cmb042MSR010C020)
                ' One department query feeds three combos, each getting its own copy of the
                ' result.
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Dept), cmb062MSR010C020, cmb091MSR010C020, cmb261MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Ward), cmb095MSR010C020, cmb270MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_X_Staff), cmb099MSR010C020, cmb279MSR010C020, cmb537MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_HspCnl), cmb102MSR010C020, cmb285MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_PlanEmergency), cmb106MSR010C020, cmb348MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_HspAim), cmb114MSR010C020, cmb356MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_HspForm), cmb117MSR010C020, cmb359MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_OutHspCnl), cmb160MSR010C020, cmb333MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_OutHspOutcome), cmb164MSR010C020, cmb336MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_SelfOtherHspDiv), cmb175MSR010C020, cmb364MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_DeptGrp), cmb257MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_WardGrp), cmb267MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_DoctorDiv), cmb275MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_X_StaffDiv), cmb282MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_AreaGrp), cmb411MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Area), cmb415MSR010C020)
                ' The four group combos pair with the four medical-institution combos on the next
                ' line, which are the combos that the lookup buttons and rcvData update.
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_MedAgencyGrp), cmb422MSR010C020, cmb435MSR010C020, cmb560MSR010C020, cmb573MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_MedAgency), cmb426MSR010C020, cmb439MSR010C020, cmb564MSR010C020, cmb577MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Insurance), cmb448MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Allergy), cmb472MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Job), cmb478MSR010C020, cmb481MSR010C020)
                setCombo(cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_RegStatus), cmb529MSR010C020)

                '院内項目（自由コンボ）と感染症：マスタにある項目の名称で表示する
                setItemCombo(getDatatable(db, sqlMSR010C020.selMTM_HSP_ITM), cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_HspItmCnt),
                             {chk209MSR010C020, chk212MSR010C020, chk215MSR010C020, chk218MSR010C020, chk221MSR010C020, chk224MSR010C020},
                             {cmb210MSR010C020, cmb213MSR010C020, cmb216MSR010C020, cmb219MSR010C020, cmb222MSR010C020, cmb225MSR010C020},
                             {lbl211MSR010C020, lbl214MSR010C020, lbl217MSR010C020, lbl220MSR010C020, lbl223MSR010C020, lbl226MSR010C020})
                ' Infection items use the same six-slot layout, filled from their own master and
                ' flag list.
                setItemCombo(getDatatable(db, sqlMSR010C020.sqlMTM_INFECTION), cmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_InfectionFlg),
                             {chk450MSR010C020, chk453MSR010C020, chk456MSR010C020, chk459MSR010C020, chk462MSR010C020, chk465MSR010C020},
                             {cmb451MSR010C020, cmb454MSR010C020, cmb457MSR010C020, cmb460MSR010C020, cmb463MSR010C020, cmb466MSR010C020},
                             {lbl452MSR010C020, lbl455MSR010C020, lbl458MSR010C020, lbl461MSR010C020, lbl464MSR010C020, lbl467MSR010C020})
            End Using

            'コントロールの表示形式の設定
            setControl(Me, ENUM_SET_CONTROL.ENUM_LOAD)
        Catch ex As Exception
            ' Any failure stops the rest of Load, so any combos after the failing step keep no
            ' list and setControl does not run.
            DirectCast(TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 一覧をコンボボックスに設定（コンボボックスごとにコピー）
    ''' </summary>
    Private Sub setCombo(ByVal dt As DataTable, ByVal ParamArray cmbs() As BT_MultiComboBox)
        ' If no combos are passed, the loop does nothing and the table is still disposed.
        For Each cmb As BT_MultiComboBox In cmbs
            ' Copy gives each combo its own table, so two combos never bind to the same DataTable
            ' instance.
            cmb.DataSource = dt.Copy()
        Next
        ' The caller's table is disposed after copying. The argument must not be used again once
        ' setCombo returns.
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' 項目マスタ（ITEM_CD, ITEM_NM）の項目ｎ番を、ｎ番目のチェックボックス・コンボボックスに名称と一覧を付けて表示
    ''' （一覧に ITEM_CD があればその項目の行だけ、コンボボックスの Comment は検索列の番号）
    ''' </summary>
    Private Sub setItemCombo(ByVal items As DataTable, ByVal dt As DataTable, ByVal chks() As BT_CheckBox, ByVal cmbs() As BT_MultiComboBox, ByVal lbls() As Label)
        For Each row As DataRow In items.Rows
            ' ITEM_CD is one-based. For example, ITEM_CD 3 gives i = 2, which selects the third
            ' checkbox, combo and label.
            Dim i As Integer = CInt(row("ITEM_CD")) - 1
            ' Codes below 1 or above the slot count are skipped. With six slots, codes 0 and 7 are
            ' both skipped. Only chks.Length is checked, so cmbs and lbls must be at least as
            ' long.
            If i < 0 OrElse i >= chks.Length Then Continue For
            ' If two rows share an ITEM_CD, the later row's name and list overwrite the earlier
            ' one.
            chks(i).Text = row("ITEM_NM").ToString
            chks(i).Visible = True
            ' When the list has an ITEM_CD column, each slot gets only the rows for its own item.
            ' Otherwise every slot gets the whole list.
            If dt.Columns.Contains("ITEM_CD") Then
                ' The comment stores the one-based slot number, so ITEM_CD 3 stores "3".
                cmbs(i).Comment = CStr(i + 1)
                ' The filter is replaced on every pass. ToTable then copies only the matching rows
                ' into a new table, so later filters do not change combos that are already filled.
                dt.DefaultView.RowFilter = String.Format("ITEM_CD='{0}'", row("ITEM_CD"))
                cmbs(i).DataSource = dt.DefaultView.ToTable()
            Else
                cmbs(i).DataSource = dt.Copy()
            End If
            cmbs(i).Visible = True
            lbls(i).Visible = True
        Next
        ' Only the list table is disposed. The items table is not disposed here.
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' 患者検索子画面呼び出し処理（関連患者）
    ''' </summary>
    Private Sub BasicFromProc()
        ' The patient-number field's name is the key that rcvData matches when the lookup returns.
        ' prdM is passed as the lookup's mode value.
        fBRIVIVEL010F010 = New BRIVIVEL.BRIVIVEL010F010(msk029MSR010C020.Name, msk029MSR010C020.Name, BRIVIVEL.BRIVIVEL010F010.Enum_BRIVIVEL010F010_Prd.prdM)
        ' There is no Try here. Errors reach F1KeyProc, which rethrows, or btnSearch_Click, which
        ' passes them to ErrorProc.
        DirectCast(TopLevelControl, TELREMEX.frmBase).nextForm(fBRIVIVEL010F010)
    End Sub

    ''' <summary>
    ''' 検索ボタン（関連患者・職員・医療機関）
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btn028MSR010C020.Click, btn098MSR010C020.Click, btn278MSR010C020.Click, btn536MSR010C020.Click, btn425MSR010C020.Click, btn438MSR010C020.Click, btn563MSR010C020.Click, btn576MSR010C020.Click
        Try
            ' All eight buttons share this handler. The sender's name picks the lookup and the
            ' field that will receive the result.
            Select Case DirectCast(sender, Control).Name
                Case btn028MSR010C020.Name : BasicFromProc()
                ' The three staff buttons each pass the combo that belongs to them.
                Case btn098MSR010C020.Name : StaffFormProc(cmb099MSR010C020)
                Case btn278MSR010C020.Name : StaffFormProc(cmb279MSR010C020)
                Case btn536MSR010C020.Name : StaffFormProc(cmb537MSR010C020)
                ' Each medical-institution button passes the name of the combo it fills, and
                ' rcvData later uses that name as its key.
                Case btn425MSR010C020.Name : MedAgencyFromProc(cmb426MSR010C020.Name)
                Case btn438MSR010C020.Name : MedAgencyFromProc(cmb439MSR010C020.Name)
                Case btn563MSR010C020.Name : MedAgencyFromProc(cmb564MSR010C020.Name)
                Case btn576MSR010C020.Name : MedAgencyFromProc(cmb577MSR010C020.Name)
            End Select
        Catch ex As Exception
            DirectCast(TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 関連患者番号入力終了（患者名を表示）
    ''' </summary>
    Private Sub msk029MSR010C020_Validated(sender As Object, e As EventArgs) Handles msk029MSR010C020.Validated
        ' This runs after the field passes validation when focus leaves it, so the label always
        ' follows the number the field holds at that point.
        Try
            Dim nm As String = Nothing
            ' The Boolean result of isExist is discarded. The text is trimmed before the check, so
            ' surrounding spaces do not affect the lookup.
            Call New TELREMEX.clsQUAVOTEC_BASICINFO().isExist(msk029MSR010C020.Text.Trim, nm)
            ' The label shows whatever nm holds after the call, which stays Nothing unless isExist
            ' sets it through its second argument. So a number with no match clears the label.
            lbl030MSR010C020.Text = nm
        Catch ex As Exception
            DirectCast(TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

End Class
