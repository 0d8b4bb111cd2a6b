' Prepares the lending form when it starts: one method fills the drop-down lists from the
' database, and the other puts default values into the visible fields. setComboItems opens one
' database connection and queries each master list once. It then binds every combo to its own copy
' of that list, and loads the status and location lists of a lend item kind only when that kind
' has a name in parLendItem. setInitValue reloads the management status, payout status and keep
' location masters and takes each section's default codes from them. It then sets today's date, a
' starting count of 1 and the logged-in user in the staff combos. Both methods keep their results
' in the form's shared pdt fields and pass any failure to their caller.
Imports TELREMEX
Imports BRIVIVEL
Imports BRIVIVEL.clsComboCom

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "初期処理メソッド群"

    ''************************************************************************************************
    ''' <summary>
    ''' 初期値設定処理
    ''' </summary>
    ''' <remarks></remarks>
    ''************************************************************************************************
    Private Sub setInitValue()
        ' Runs at DBG log level. Each item section gets defaults only when its label or panel is
        ' visible, so hidden sections keep their current values. The combos filled here get their
        ' DataSource in setComboItems.
        log(clsSysMst.logLevel.DBG, "setInitValue", "初期値設定処理")
        ' Every step below sits in one Try whose Catch only rethrows with a bare Throw, which
        ' keeps the original stack trace. A failing master query or combo call therefore skips the
        ' remaining defaults and reaches the caller unchanged.
        Try
            ' パラメータ：貸出品マスタデータテーブル
            pdtMTM_LendItem_MngStatus = cliMTM_LendItem_MngStatus.getAll
            pdtMTM_LendItem_Arg_Status = cliMTM_LendItem_Arg_Status.getAll
            pdtMTM_LendItem_KeepLct = cliMTM_LendItem_KeepLct.getAll

            ' 診療録情報
            If lbl039ZALVANO010F010.Visible Then
                ' The date is assigned as text. In a .NET custom format the slash stands for the
                ' current culture's date separator, and no time part is kept, so a call at 14:30
                ' writes only that day's date.
                dte043ZALVANO010F010.DateValue = Now.ToString("yyyy/MM/dd")
                nud045ZALVANO010F010.Value = 1
                ' All three defaults are the codes tied to the Receiving fixed value for this item
                ' kind, so the form opens in the receipt state.
                cliCom.setComboValue(cmb047ZALVANO010F010, cliMTM_LendItem_MngStatus.getDefaultCdFromFix1(clsConst.Enum_Lenditem.MedicalRecord, clsConst.Enum_LendStat_Fix1.Receiving, pdtMTM_LendItem_MngStatus))
                cliCom.setComboValue(cmb050ZALVANO010F010, cliMTM_LendItem_KeepLct.getDefaultCdFromFix(clsConst.Enum_Lenditem.MedicalRecord, clsConst.Enum_LendItemKeepLct_Fix1.Receiving, pdtMTM_LendItem_KeepLct))
                cliCom.setComboValue(cmb053ZALVANO010F010, cliMTM_LendItem_Arg_Status.getDefaultCdFromFix(clsConst.Enum_Lenditem.MedicalRecord, clsConst.Enum_LendITemArgStatus_Fix1.Receiving, pdtMTM_LendItem_Arg_Status))
                ' This section is the only one that also sets a payout status default and the
                ' logged-in user's ID in the receiving staff combo. The other item sections set
                ' only date, count, status and location.
                cliCom.setComboValue(cmb056ZALVANO010F010, _userID)
                nud299ZALVANO010F010.ResetText()
            End If
            ' サマリ情報
            If lbl058ZALVANO010F010.Visible Then
                ' The summary block passes the Summary kind to both lookups, so its codes can
                ' differ from the medical record's even though both ask for the Receiving fixed
                ' value.
                dte061ZALVANO010F010.DateValue = Now.ToString("yyyy/MM/dd")
                nud063ZALVANO010F010.Value = 1
                ' Same receipt defaults as above, for the summary's own status and place
                ' combos.
                cliCom.setComboValue(cmb064ZALVANO010F010, cliMTM_LendItem_MngStatus.getDefaultCdFromFix1(clsConst.Enum_Lenditem.Summary, clsConst.Enum_LendStat_Fix1.Receiving, pdtMTM_LendItem_MngStatus))
                cliCom.setComboValue(cmb066ZALVANO010F010, cliMTM_LendItem_KeepLct.getDefaultCdFromFix(clsConst.Enum_Lenditem.Summary, clsConst.Enum_LendItemKeepLct_Fix1.Receiving, pdtMTM_LendItem_KeepLct))
                nud317ZALVANO010F010.ResetText()
            End If
            ' 貸出物３情報
            If pnl076ZALVANO010F010.Visible Then
                ' Sections three to five are gated on their panels rather than on labels. Each
                ' repeats the summary pattern with its own kind constant, and none sets a payout
                ' status or a staff combo.
                dte080ZALVANO010F010.DateValue = Now.ToString("yyyy/MM/dd")
                nud082ZALVANO010F010.Value = 1
                cliCom.setComboValue(cmb083ZALVANO010F010, cliMTM_LendItem_MngStatus.getDefaultCdFromFix1(clsConst.Enum_Lenditem.LendItem3, clsConst.Enum_LendStat_Fix1.Receiving, pdtMTM_LendItem_MngStatus))
                cliCom.setComboValue(cmb085ZALVANO010F010, cliMTM_LendItem_KeepLct.getDefaultCdFromFix(clsConst.Enum_Lenditem.LendItem3, clsConst.Enum_LendItemKeepLct_Fix1.Receiving, pdtMTM_LendItem_KeepLct))
                nud336ZALVANO010F010.ResetText()
            End If
            ' 貸出物４情報
            If pnl087ZALVANO010F010.Visible Then
                dte091ZALVANO010F010.DateValue = Now.ToString("yyyy/MM/dd")
                nud093ZALVANO010F010.Value = 1
                cliCom.setComboValue(cmb094ZALVANO010F010, cliMTM_LendItem_MngStatus.getDefaultCdFromFix1(clsConst.Enum_Lenditem.LendItem4, clsConst.Enum_LendStat_Fix1.Receiving, pdtMTM_LendItem_MngStatus))
                cliCom.setComboValue(cmb096ZALVANO010F010, cliMTM_LendItem_KeepLct.getDefaultCdFromFix(clsConst.Enum_Lenditem.LendItem4, clsConst.Enum_LendItemKeepLct_Fix1.Receiving, pdtMTM_LendItem_KeepLct))
                nud347ZALVANO010F010.ResetText()
            End If
            ' 貸出物５情報
            If pnl098ZALVANO010F010.Visible Then
                dte102ZALVANO010F010.DateValue = Now.ToString("yyyy/MM/dd")
                nud104ZALVANO010F010.Value = 1
                cliCom.setComboValue(cmb105ZALVANO010F010, cliMTM_LendItem_MngStatus.getDefaultCdFromFix1(clsConst.Enum_Lenditem.LendItem5, clsConst.Enum_LendStat_Fix1.Receiving, pdtMTM_LendItem_MngStatus))
                cliCom.setComboValue(cmb107ZALVANO010F010, cliMTM_LendItem_KeepLct.getDefaultCdFromFix(clsConst.Enum_Lenditem.LendItem5, clsConst.Enum_LendItemKeepLct_Fix1.Receiving, pdtMTM_LendItem_KeepLct))
                nud358ZALVANO010F010.ResetText()
            End If

            ' 払出日付指定方法
            Select Case True
                ' Select Case True runs the first Case whose condition is true, so an option that
                ' is already checked is left alone. For example, with rdo145 checked its empty
                ' branch runs and nothing changes. Only when none of the four is checked does Case
                ' Else pick rdo143.
                Case rdo143ZALVANO010F010.Checked
                    '　何もしない
                Case rdo144ZALVANO010F010.Checked
                Case rdo145ZALVANO010F010.Checked
                Case rdo490ZALVANO010F010.Checked
                Case Else
                    rdo143ZALVANO010F010.Checked = True
            End Select

            ' 払出日付
            dte167ZALVANO010F010.DateValue = Now.ToString("yyyy/MM/dd")

            ' 受領者
            cliCom.setComboValue(cmb189ZALVANO010F010, _userID)
            ' 返納者
            dte243ZALVANO010F010.DateValue = Now.ToString("yyyy/MM/dd")
            ' The return staff combo also starts on the logged-in user, as the payout staff combo
            ' cmb189 does just above; both get their lists in setComboItems.
            cliCom.setComboValue(cmb245ZALVANO010F010, _userID)

            ' ボタン画像設定
            btn120ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.EditTable)
            ' Each button gets the bitmap for its role: EditTable, PrintPreview or Print. Most
            ' come in edit, preview and print triples (120–122, 203–205, 253–255, 374–376,
            ' 437–439), plus preview and print pairs (196–197, 430–431) and lone print buttons
            ' (209, 443).
            btn121ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)
            btn122ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)
            btn196ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)
            btn197ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)
            btn203ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.EditTable)
            btn204ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)
            btn205ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)
            btn209ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)
            btn253ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.EditTable)
            btn254ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)
            btn255ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)
            btn374ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.EditTable)
            btn375ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)
            btn376ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)
            btn430ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)
            btn431ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)
            btn437ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.EditTable)
            btn438ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)
            btn439ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)
            btn443ZALVANO010F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''************************************************************************************************
    ''' <summary>
    ''' コンボボックス設定処理
    ''' </summary>
    ''' <remarks></remarks>
    ''************************************************************************************************
    Private Sub setComboItems()
        log(clsSysMst.logLevel.DBG, "setComboItems", "コンボボックス設定処理")
        Try
            ' One connection serves every getCombo call in this method. The Using block disposes
            ' it when the block ends, whether it ends normally or through the rethrow below.
            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                ' Holds the master row for one lend item kind at a time and is overwritten for
                ' each of the five kinds.
                Dim drowLendItem As datMTM_LENDITEM

                '診療科
                pdtDept_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_Dept)
                cmb013ZALVANO010F010.DataSource = pdtDept_Receipt
                cmb013ZALVANO010F010.setDropDownWidth()
                ' Each department combo gets its own DataTable.Copy instead of sharing
                ' pdtDept_Receipt. WinForms controls bound to the same data source on one form
                ' share a CurrencyManager, so choosing a department in one combo would move the
                ' others. All four copies come from one query, so their lists match.
                pdtDept_Lend = pdtDept_Receipt.Copy
                cmb137ZALVANO010F010.DataSource = pdtDept_Lend
                cmb137ZALVANO010F010.setDropDownWidth()
                pdtDept_Update = pdtDept_Receipt.Copy
                cmb268ZALVANO010F010.DataSource = pdtDept_Update
                cmb268ZALVANO010F010.setDropDownWidth()
                pdtDept_Inspect = pdtDept_Receipt.Copy
                cmb451ZALVANO010F010.DataSource = pdtDept_Inspect
                cmb451ZALVANO010F010.setDropDownWidth()

                ' 診療録
                drowLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, clsConst.Enum_Lenditem.MedicalRecord)
                ' A kind is set up only when parLendItem yields a row for it with a non-empty
                ' name; AndAlso stops before LENDITEM_NM is read when the row is Nothing. When the
                ' check fails, the kind's combos get no DataSource here and its pdt fields are not
                ' assigned.
                If Not drowLendItem Is Nothing AndAlso _
                    Not String.IsNullOrEmpty(drowLendItem.LENDITEM_NM) Then
                    '管理状態
                    pdtMngStatus1_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemMngStatus_1)
                    cmb047ZALVANO010F010.DataSource = pdtMngStatus1_Receipt
                    cmb047ZALVANO010F010.setDropDownWidth()
                    ' The receipt and update combos of a kind share one query result, but each
                    ' binds its own copy, so their selections stay apart.
                    pdtMngStatus1_Update = pdtMngStatus1_Receipt.Copy
                    cmb301ZALVANO010F010.DataSource = pdtMngStatus1_Update
                    cmb301ZALVANO010F010.setDropDownWidth()
                    '保管場所
                    pdtKeepLct1_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemKeepLct_1)
                    cmb050ZALVANO010F010.DataSource = pdtKeepLct1_Receipt
                    cmb050ZALVANO010F010.setDropDownWidth()
                    pdtKeepLct1_Update = pdtKeepLct1_Receipt.Copy
                    cmb304ZALVANO010F010.DataSource = pdtKeepLct1_Update
                    cmb304ZALVANO010F010.setDropDownWidth()
                End If


                ' サマリ
                drowLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, clsConst.Enum_Lenditem.Summary)
                ' The summary kind uses the same gate but reads the _2 status and location list
                ' types, so it does not reuse the medical record's lists.
                If Not drowLendItem Is Nothing AndAlso _
                    Not String.IsNullOrEmpty(drowLendItem.LENDITEM_NM) Then
                    '管理状態
                    pdtMngStatus2_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemMngStatus_2)
                    cmb064ZALVANO010F010.DataSource = pdtMngStatus2_Receipt
                    cmb064ZALVANO010F010.setDropDownWidth()
                    pdtMngStatus2_Update = pdtMngStatus2_Receipt.Copy
                    cmb318ZALVANO010F010.DataSource = pdtMngStatus2_Update
                    cmb318ZALVANO010F010.setDropDownWidth()
                    '保管場所
                    pdtKeepLct2_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemKeepLct_2)
                    cmb066ZALVANO010F010.DataSource = pdtKeepLct2_Receipt
                    cmb066ZALVANO010F010.setDropDownWidth()
                    pdtKeepLct2_Update = pdtKeepLct2_Receipt.Copy
                    cmb320ZALVANO010F010.DataSource = pdtKeepLct2_Update
                    cmb320ZALVANO010F010.setDropDownWidth()
                End If

                '貸出物３
                drowLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, clsConst.Enum_Lenditem.LendItem3)
                ' Kinds three to five use the same gate, each reading the list types whose suffix
                ' matches its number. For example, LendItem4 reads Enum_M_LendItemMngStatus_4 and
                ' Enum_M_LendItemKeepLct_4.
                If Not drowLendItem Is Nothing AndAlso _
                    Not String.IsNullOrEmpty(drowLendItem.LENDITEM_NM) Then
                    '管理状態
                    pdtMngStatus3_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemMngStatus_3)
                    cmb083ZALVANO010F010.DataSource = pdtMngStatus3_Receipt
                    cmb083ZALVANO010F010.setDropDownWidth()
                    pdtMngStatus3_Update = pdtMngStatus3_Receipt.Copy
                    cmb337ZALVANO010F010.DataSource = pdtMngStatus3_Update
                    cmb337ZALVANO010F010.setDropDownWidth()
                    '保管場所
                    pdtKeepLct3_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemKeepLct_3)
                    cmb085ZALVANO010F010.DataSource = pdtKeepLct3_Receipt
                    cmb085ZALVANO010F010.setDropDownWidth()
                    pdtKeepLct3_Update = pdtKeepLct3_Receipt.Copy
                    cmb339ZALVANO010F010.DataSource = pdtKeepLct3_Update
                    cmb339ZALVANO010F010.setDropDownWidth()
                End If

                '貸出物４
                drowLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, clsConst.Enum_Lenditem.LendItem4)
                If Not drowLendItem Is Nothing AndAlso _
                    Not String.IsNullOrEmpty(drowLendItem.LENDITEM_NM) Then
                    '管理状態
                    pdtMngStatus4_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemMngStatus_4)
                    cmb094ZALVANO010F010.DataSource = pdtMngStatus4_Receipt
                    cmb094ZALVANO010F010.setDropDownWidth()
                    pdtMngStatus4_Update = pdtMngStatus4_Receipt.Copy
                    cmb348ZALVANO010F010.DataSource = pdtMngStatus4_Update
                    cmb348ZALVANO010F010.setDropDownWidth()
                    '保管場所
                    pdtKeepLct4_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemKeepLct_4)
                    cmb096ZALVANO010F010.DataSource = pdtKeepLct4_Receipt
                    cmb096ZALVANO010F010.setDropDownWidth()
                    pdtKeepLct4_Update = pdtKeepLct4_Receipt.Copy
                    cmb350ZALVANO010F010.DataSource = pdtKeepLct4_Update
                    cmb350ZALVANO010F010.setDropDownWidth()
                End If

                '貸出物５
                drowLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, clsConst.Enum_Lenditem.LendItem5)
                If Not drowLendItem Is Nothing AndAlso _
                    Not String.IsNullOrEmpty(drowLendItem.LENDITEM_NM) Then
                    '管理状態
                    pdtMngStatus5_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemMngStatus_5)
                    cmb105ZALVANO010F010.DataSource = pdtMngStatus5_Receipt
                    cmb105ZALVANO010F010.setDropDownWidth()
                    pdtMngStatus5_Update = pdtMngStatus5_Receipt.Copy
                    cmb359ZALVANO010F010.DataSource = pdtMngStatus5_Update
                    cmb359ZALVANO010F010.setDropDownWidth()
                    '保管場所
                    pdtKeepLct5_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemKeepLct_5)
                    cmb107ZALVANO010F010.DataSource = pdtKeepLct5_Receipt
                    cmb107ZALVANO010F010.setDropDownWidth()
                    pdtKeepLct5_Update = pdtKeepLct5_Receipt.Copy
                    cmb361ZALVANO010F010.DataSource = pdtKeepLct5_Update
                    cmb361ZALVANO010F010.setDropDownWidth()
                End If

                '払出状態 
                pdtArg_Status_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemArgStatus_1)
                ' The payout status list sits outside every kind gate and comes only from the _1
                ' type. cmb053 and cmb307 are therefore bound even when the medical record kind
                ' has no name, while setInitValue sets cmb053 only when lbl039 is visible.
                cmb053ZALVANO010F010.DataSource = pdtArg_Status_Receipt
                cmb053ZALVANO010F010.setDropDownWidth()
                pdtArg_Status_Update = pdtArg_Status_Receipt.Copy
                cmb307ZALVANO010F010.DataSource = pdtArg_Status_Update
                cmb307ZALVANO010F010.setDropDownWidth()

                '貸出目的
                pdtLendAim_Lend = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendAimXDays)
                ' The lending purpose and location lists follow the same rule: one query, then a
                ' separate copy for the update combo.
                cmb164ZALVANO010F010.DataSource = pdtLendAim_Lend
                cmb164ZALVANO010F010.setDropDownWidth()
                pdtLendAim_LendUpdate = pdtLendAim_Lend.Copy
                cmb399ZALVANO010F010.DataSource = pdtLendAim_LendUpdate
                cmb399ZALVANO010F010.setDropDownWidth()

                '貸出場所
                pdtLct_Lend = cliComboCom.getCombo(db, Enum_ComboType.Enum_M_LendItemLct)
                cmb176ZALVANO010F010.DataSource = pdtLct_Lend
                cmb176ZALVANO010F010.setDropDownWidth()
                pdtLct_LendUpdate = pdtLct_Lend.Copy
                cmb410ZALVANO010F010.DataSource = pdtLct_LendUpdate
                cmb410ZALVANO010F010.setDropDownWidth()

                '職員
                pdtStaff = cliComboCom.getCombo(db, Enum_ComboType.Enum_X_StaffXDiv_Dsp)
                '受領者
                pdtStaff_Recipient_Receipt = pdtStaff.Copy
                ' pdtStaff itself is bound to no combo. It is the single staff query from which
                ' each staff combo below takes its own copy.
                cmb056ZALVANO010F010.DataSource = pdtStaff_Recipient_Receipt
                cmb056ZALVANO010F010.setDropDownWidth()
                pdtStaff_Recipient_Update = pdtStaff.Copy
                cmb310ZALVANO010F010.DataSource = pdtStaff_Recipient_Update
                cmb310ZALVANO010F010.setDropDownWidth()
                '作成者
                pdtDoctor_Maker_Receipt = cliComboCom.getCombo(db, Enum_ComboType.Enum_X_StaffXOpk_Dsp)
                ' The maker combos use a separate staff query (Enum_X_StaffXOpk_Dsp) rather than a
                ' copy of pdtStaff, so their list can hold different people.
                cmb072ZALVANO010F010.DataSource = pdtDoctor_Maker_Receipt
                cmb072ZALVANO010F010.setDropDownWidth()
                pdtDoctor_Maker_Update = pdtDoctor_Maker_Receipt.Copy
                cmb326ZALVANO010F010.DataSource = pdtDoctor_Maker_Update
                cmb326ZALVANO010F010.setDropDownWidth()
                ' 払出者
                pdtStaff_LendClerk_Lend = pdtStaff.Copy
                cmb189ZALVANO010F010.DataSource = pdtStaff_LendClerk_Lend
                cmb189ZALVANO010F010.setDropDownWidth()
                ' 返納者
                pdtStaff_BackClerk = pdtStaff.Copy
                cmb245ZALVANO010F010.DataSource = pdtStaff_BackClerk
                cmb245ZALVANO010F010.setDropDownWidth()

                '職員(貸出者)
                pdtStaff_LendClerk_LendUpdate = pdtStaff.Copy
                cmb423ZALVANO010F010.DataSource = pdtStaff_LendClerk_LendUpdate
                cmb423ZALVANO010F010.setDropDownWidth()

                '職員(取扱者)
                pdtStaff_Taker_Lend = pdtStaff.Copy
                cmb181ZALVANO010F010.DataSource = pdtStaff_Taker_Lend
                cmb181ZALVANO010F010.setDropDownWidth()
                pdtStaff_Taker_LendUpdate = pdtStaff.Copy
                cmb415ZALVANO010F010.DataSource = pdtStaff_Taker_LendUpdate
                cmb415ZALVANO010F010.setDropDownWidth()

                '職員(借受者)
                pdtStaff_Borrower_Lend = pdtStaff.Copy
                cmb169ZALVANO010F010.DataSource = pdtStaff_Borrower_Lend
                cmb169ZALVANO010F010.setDropDownWidth()
                pdtStaff_Borrower_LendUpdate = pdtStaff.Copy
                cmb404ZALVANO010F010.DataSource = pdtStaff_Borrower_LendUpdate
                cmb404ZALVANO010F010.setDropDownWidth()

                ' 職員区分
                pdtStaffDiv = cliComboCom.getCombo(db, Enum_ComboType.Enum_X_StaffDiv)
                ' 職員区分（取扱者）
                pdtStaffDiv_Taker_Lend = pdtStaffDiv.Copy
                ' The staff division list follows the staff pattern: one query and four copies,
                ' one for each division combo.
                cmb184ZALVANO010F010.DataSource = pdtStaffDiv_Taker_Lend
                cmb184ZALVANO010F010.setDropDownWidth()
                pdtStaffDiv_Taker_LendUpdate = pdtStaffDiv.Copy
                cmb418ZALVANO010F010.DataSource = pdtStaffDiv_Taker_LendUpdate
                cmb418ZALVANO010F010.setDropDownWidth()
                ' 職員区分（借受者）
                pdtStaffDiv_Borrower_Lend = pdtStaffDiv.Copy
                cmb172ZALVANO010F010.DataSource = pdtStaffDiv_Borrower_Lend
                cmb172ZALVANO010F010.setDropDownWidth()
                pdtStaffDiv_Borrower_LendUpdate = pdtStaffDiv.Copy
                cmb407ZALVANO010F010.DataSource = pdtStaffDiv_Borrower_LendUpdate
                cmb407ZALVANO010F010.setDropDownWidth()

                ' peBarcode_Recipt_Print is read from the environment setting whenever barcodes
                ' are in use, even without print authority, and is left as it was otherwise. The
                ' item name combo is built only when barcodes are in use and the user also holds
                ' the PRD6_Print authority.
                If peBarcode_Use = Enum_YesNo.Yes Then
                    peBarcode_Recipt_Print = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00104)
                    ' Without this authority cmb478 gets no DataSource from this method.
                    If cliXTM_User.getAuthority(clsXTM_USER.Enum_Authority.PRD6_Print) Then
                        ' パラメータの品名マスタはブランク行を日ないため、ダミーを追加する
                        Dim dtTable As DataTable
                        ' A new table is built instead of binding parLendItem directly. It keeps
                        ' only the code, name, short name and unit columns, all typed as strings.
                        dtTable = New DataTable
                        Dim drow As DataRow
                        Dim drowMTM_LENDITEM As datMTM_LENDITEM

                        dtTable.Columns.Add("LENDITEM_CD", GetType(String))
                        dtTable.Columns.Add("LENDITEM_NM", GetType(String))
                        dtTable.Columns.Add("LENDITEM_RNM", GetType(String))
                        dtTable.Columns.Add("UNIT_CD", GetType(String))

                        ' Rows are copied in parLendItem order, only when LENDITEM_NM is
                        ' non-empty, and no blank row is added. For example, five rows with two
                        ' empty names give a three-row list.
                        For Each drowMTM_LENDITEM In parLendItem
                            If Not String.IsNullOrEmpty(drowMTM_LENDITEM.LENDITEM_NM) Then
                                drow = dtTable.NewRow
                                drow.Item("LENDITEM_CD") = drowMTM_LENDITEM.LENDITEM_CD
                                drow.Item("LENDITEM_NM") = drowMTM_LENDITEM.LENDITEM_NM
                                drow.Item("LENDITEM_RNM") = drowMTM_LENDITEM.LENDITEM_RNM
                                drow.Item("UNIT_CD") = drowMTM_LENDITEM.UNIT_CD
                                dtTable.Rows.Add(drow)
                            End If
                        Next
                        ' 品名
                        cmb478ZALVANO010F010.DataSource = dtTable
                        cmb478ZALVANO010F010.setDropDownWidth()
                        ' With at least one row, the first copied item is selected. With none, the
                        ' combo is bound to an empty table and no index is set.
                        If Not dtTable Is Nothing AndAlso dtTable.Rows.Count > 0 Then cmb478ZALVANO010F010.SelectedIndex = 0
                    End If
                End If

            End Using

        Catch ex As Exception
            ' Rethrows as is, after the Using block has already disposed the connection.
            Throw
        End Try
    End Sub


#End Region

End Class
