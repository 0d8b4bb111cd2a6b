' Sets up the form's controls from configuration: it styles each listed grid, then shows, hides or
' relabels the controls of five lend-item slots, the barcode radio buttons and print group, two
' location labels and the lend-prepare controls. Grid work runs first, through constant arrays
' that all share the same row index, and may swap each grid's patient column for a new text-box
' column kept in colPatient_No. Each slot looks up its record in parLendItem through
' cliMTM_LendItem, and chkLendItemAllEmpty scans that same parLendItem to tell whether any slot
' has a name. Exceptions from either method go straight to the caller.
Imports TELREMEX.clsConst

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    ''' <summary>
    ''' コントロール設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setControl()
        ' Runs top to bottom with no early exit. A visibility flag set in one block is never reset
        ' by a later one, except grp476, which is assigned in every barcode branch.
        log(TELREMEX.clsSysMst.logLevel.DBG, "setControl", "コントロール設定処理")
        Dim grids() As Control
        Dim row As Integer

        Try
            '画面グリッドスタイル設定
            Dim recZALVANO As BRIVIVEL.datMTM_LENDITEM
            ' The row index is shared by C_GRID_NAME, C_GRID_NAME_COL, C_COL_BYOREKI_NO,
            ' C_COL_PATIENT_NO and colPatient_No. Each of those arrays needs at least as many
            ' entries as C_GRID_NAME, or the loop indexes past its end.
            For row = 0 To C_GRID_NAME.Length - 1
                ' With searchAllChildren set to True, Find also looks inside nested containers. A
                ' name with no match is skipped without error, and only the first match is styled.
                grids = Controls.Find(C_GRID_NAME(row), True)
                If grids.Length > 0 Then

                    cliGridStyle.setGridHeight(grids(0))

                    ' CType throws InvalidCastException if the control found under this name is
                    ' not a BT_DataGridView.
                    Dim objGrid As TELREMEX.BT_DataGridView = CType(grids(0), TELREMEX.BT_DataGridView)
                    ' The grid-level flag is cleared first, so the per-column flags set in the
                    ' next loop decide which cells accept input.
                    objGrid.ReadOnly = False
                    objGrid.AutoGenerateColumns = False

                    Dim CellStyle As DataGridViewCellStyle

                    ' Check-box, button and image-button columns stay editable so they can still
                    ' be clicked. Every other column, including any added later by this method, is
                    ' read-only.
                    For Each colGrid As DataGridViewColumn In objGrid.Columns
                        If TypeOf colGrid Is DataGridViewCheckBoxColumn OrElse _
                            TypeOf colGrid Is DataGridViewButtonColumn OrElse _
                            TypeOf colGrid Is TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn Then
                            colGrid.ReadOnly = False    '.NET は グリッドが ReadOnly の間の列の ReadOnly 設定を無視する（Mono は残す）
                            Continue For
                        End If

                        colGrid.ReadOnly = True
                    Next

                    ' HeaderCell.Style hands back the header's own style object, so changing
                    ' CellStyle recolours the header directly. Every name listed for this row must
                    ' exist as a column of this grid.
                    For Each strCol As String In C_GRID_NAME_COL(row)
                        'Columnの色を反転
                        CellStyle = objGrid.Columns(strCol).HeaderCell.Style
                        CellStyle.BackColor = C_REVERSE_BACKCOLOR
                        CellStyle.ForeColor = C_REVERSE_FORECOLOR
                    Next

                    '病歴№
                    objGrid.Columns(C_COL_BYOREKI_NO(row)).HeaderText = pstrByoreki_No_Title
                    objGrid.Columns(C_COL_BYOREKI_NO(row)).ToolTipText = pstrByoreki_No_Title

                    ' When pbRead is False, the patient column is replaced by a plain read-only
                    ' text-box column. It copies name, data property, header, tooltip, width, sort
                    ' mode, resizability and frozen state, so bindings and layout look unchanged.
                    If Not pbRead Then
                        '患者ID
                        Dim intPat As Integer = objGrid.Columns(C_COL_PATIENT_NO(row)).Index
                        colPatient_No(row) = New DataGridViewTextBoxColumn()
                        colPatient_No(row).Name = objGrid.Columns(C_COL_PATIENT_NO(row)).Name
                        colPatient_No(row).DataPropertyName = objGrid.Columns(C_COL_PATIENT_NO(row)).DataPropertyName
                        colPatient_No(row).HeaderText = objGrid.Columns(C_COL_PATIENT_NO(row)).HeaderText
                        colPatient_No(row).ToolTipText = objGrid.Columns(C_COL_PATIENT_NO(row)).ToolTipText
                        colPatient_No(row).ReadOnly = True
                        colPatient_No(row).Width = objGrid.Columns(C_COL_PATIENT_NO(row)).Width
                        colPatient_No(row).SortMode = objGrid.Columns(C_COL_PATIENT_NO(row)).SortMode
                        colPatient_No(row).Resizable = objGrid.Columns(C_COL_PATIENT_NO(row)).Resizable
                        colPatient_No(row).Frozen = objGrid.Columns(C_COL_PATIENT_NO(row)).Frozen
                        objGrid.Columns.Remove(C_COL_PATIENT_NO(row))
                        objGrid.Columns.Insert(intPat, colPatient_No(row))
                    End If

                End If

            Next

            'グリッドスタイル
            setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)                              '受領一覧
            ' These setGridStyle calls run after the loop, so the grids they receive already hold
            ' any replacement patient columns created above.
            setGridStyle(C_COL_LEND_SELECTED, dgv162ZALVANO010F010)                                 '貸出一覧
            setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)                                 '返却一覧
            setGridStyle(C_COL_UPDATE_SELECTED, dgv292ZALVANO010F010)                               '更新一覧
            setGridStyle(C_COL_LENDUPDATE_SELECTED, dgv397ZALVANO010F010)                           '貸出更新一覧
            setGridStyle(C_COL_INSPECT_SELECTED, dgv474ZALVANO010F010)                              '監査一覧
            '病歴№
            rdo020ZALVANO010F010.Text = pstrByoreki_No_Title
            ' These radio buttons get the same title text that the loop put on each grid's byoreki
            ' column header and tooltip.
            rdo144ZALVANO010F010.Text = pstrByoreki_No_Title
            rdo224ZALVANO010F010.Text = pstrByoreki_No_Title
            rdo275ZALVANO010F010.Text = pstrByoreki_No_Title
            rdo458ZALVANO010F010.Text = pstrByoreki_No_Title
            '貸出物１
            recZALVANO = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.MedicalRecord)
            ' A slot is treated as unused when its record is missing or its LENDITEM_NM is empty.
            ' The visible text, however, comes from LENDITEM_RNM, so a slot with a name but an
            ' empty LENDITEM_RNM shows with blank captions.
            If recZALVANO Is Nothing OrElse String.IsNullOrEmpty(recZALVANO.LENDITEM_NM) Then
                '非表示項目
                chk003ZALVANO010F010.Visible = False
                chk128ZALVANO010F010.Visible = False

                lbl039ZALVANO010F010.Visible = False
                lbl040ZALVANO010F010.Visible = False
                lbl041ZALVANO010F010.Visible = False
                dte043ZALVANO010F010.Visible = False
                lbl044ZALVANO010F010.Visible = False
                nud045ZALVANO010F010.Visible = False
                cmb047ZALVANO010F010.Visible = False
                lbl048ZALVANO010F010.Visible = False
                cmb050ZALVANO010F010.Visible = False

                lbl051ZALVANO010F010.Visible = False
                cmb053ZALVANO010F010.Visible = False
                lbl054ZALVANO010F010.Visible = False
                btn055ZALVANO010F010.Visible = False
                cmb056ZALVANO010F010.Visible = False
                lbl057ZALVANO010F010.Visible = False

                '項目の非表示化
                chk215ZALVANO010F010.Visible = False

                chk261ZALVANO010F010.Visible = False
                lbl293ZALVANO010F010.Visible = False
                lbl294ZALVANO010F010.Visible = False
                lbl295ZALVANO010F010.Visible = False
                dte297ZALVANO010F010.Visible = False
                lbl298ZALVANO010F010.Visible = False
                nud299ZALVANO010F010.Visible = False
                cmb301ZALVANO010F010.Visible = False
                lbl302ZALVANO010F010.Visible = False
                cmb304ZALVANO010F010.Visible = False
                lbl305ZALVANO010F010.Visible = False
                cmb307ZALVANO010F010.Visible = False
                lbl308ZALVANO010F010.Visible = False
                btn309ZALVANO010F010.Visible = False
                cmb310ZALVANO010F010.Visible = False
                lbl311ZALVANO010F010.Visible = False

                '全選択チェッククリア
                chk003ZALVANO010F010.Checked = False
                ' Hidden check boxes keep their Checked state, so these are cleared explicitly;
                ' otherwise an unused slot could stay selected while invisible.
                chk128ZALVANO010F010.Checked = False
                chk215ZALVANO010F010.Checked = False
                chk261ZALVANO010F010.Checked = False
            Else
                '表示名称設定
                chk003ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                ' Every caption for this slot uses the colour that getUNITColor returns for the
                ' record's UNIT_CD, keeping all views of the same item in one colour.
                chk003ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                '項目名称設定
                lbl039ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                lbl039ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                ' Setting Text to Nothing leaves this companion label empty each time setup runs.
                lbl040ZALVANO010F010.Text = Nothing
                chk128ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk128ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                chk215ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk215ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                chk261ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk261ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                lbl293ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                lbl293ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                lbl294ZALVANO010F010.Text = Nothing
            End If

            '貸出物２
            recZALVANO = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.Summary)
            ' Same pattern as the first slot, but this slot also hides a group box and an extra
            ' date control on each of its two panels.
            If recZALVANO Is Nothing OrElse String.IsNullOrEmpty(recZALVANO.LENDITEM_NM) Then
                chk004ZALVANO010F010.Visible = False
                chk129ZALVANO010F010.Visible = False

                lbl058ZALVANO010F010.Visible = False
                lbl059ZALVANO010F010.Visible = False
                lbl060ZALVANO010F010.Visible = False
                dte061ZALVANO010F010.Visible = False
                lbl062ZALVANO010F010.Visible = False
                nud063ZALVANO010F010.Visible = False
                cmb064ZALVANO010F010.Visible = False
                lbl065ZALVANO010F010.Visible = False
                cmb066ZALVANO010F010.Visible = False
                lbl067ZALVANO010F010.Visible = False
                grp068ZALVANO010F010.Visible = False
                lbl074ZALVANO010F010.Visible = False
                dte075ZALVANO010F010.Visible = False

                chk216ZALVANO010F010.Visible = False

                chk262ZALVANO010F010.Visible = False
                lbl312ZALVANO010F010.Visible = False
                lbl313ZALVANO010F010.Visible = False
                lbl314ZALVANO010F010.Visible = False
                dte315ZALVANO010F010.Visible = False
                lbl316ZALVANO010F010.Visible = False
                nud317ZALVANO010F010.Visible = False
                cmb318ZALVANO010F010.Visible = False
                lbl319ZALVANO010F010.Visible = False
                cmb320ZALVANO010F010.Visible = False
                lbl321ZALVANO010F010.Visible = False
                grp322ZALVANO010F010.Visible = False
                lbl328ZALVANO010F010.Visible = False
                dte329ZALVANO010F010.Visible = False

                '全選択チェッククリア
                chk004ZALVANO010F010.Checked = False
                chk129ZALVANO010F010.Checked = False
                chk216ZALVANO010F010.Checked = False
                chk262ZALVANO010F010.Checked = False
            Else
                chk004ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk004ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)

                lbl058ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                lbl058ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                lbl059ZALVANO010F010.Text = Nothing
                chk129ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk129ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                chk216ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk216ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                chk262ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk262ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                lbl312ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                lbl312ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                lbl313ZALVANO010F010.Text = Nothing
            End If
            '貸出物３
            recZALVANO = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.LendItem3)
            If recZALVANO Is Nothing OrElse String.IsNullOrEmpty(recZALVANO.LENDITEM_NM) Then
                chk005ZALVANO010F010.Visible = False
                chk130ZALVANO010F010.Visible = False
                ' Slots three to five hide whole panels instead of individual labels and inputs,
                ' so everything inside pnl076 and pnl330 disappears with them.
                pnl076ZALVANO010F010.Visible = False                                                '貸出物３表示部品グループ

                chk217ZALVANO010F010.Visible = False

                chk263ZALVANO010F010.Visible = False
                pnl330ZALVANO010F010.Visible = False                                                '貸出物３表示部品グループ

                '全選択チェッククリア
                chk005ZALVANO010F010.Checked = False
                chk130ZALVANO010F010.Checked = False
                chk217ZALVANO010F010.Checked = False
                chk263ZALVANO010F010.Checked = False
            Else
                chk005ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk005ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                chk130ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk130ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)

                ' The display labels inside the panel are filled only when the slot is in use.
                ' When it is unused, the panel is hidden and these labels keep their previous
                ' text.
                lbl077ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM                                     '貸出物３表示用
                lbl077ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                lbl078ZALVANO010F010.Text = Nothing

                chk217ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk217ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)

                chk263ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk263ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)

                lbl331ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM                                     '貸出物３表示用
                lbl331ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                lbl332ZALVANO010F010.Text = Nothing
            End If

            '貸出物４
            recZALVANO = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.LendItem4)
            If recZALVANO Is Nothing OrElse String.IsNullOrEmpty(recZALVANO.LENDITEM_NM) Then
                chk006ZALVANO010F010.Visible = False
                chk131ZALVANO010F010.Visible = False
                ' Same panel-level hiding as slot three, applied to pnl087 and pnl341.
                pnl087ZALVANO010F010.Visible = False                                                '貸出物４表示部品グループ

                chk218ZALVANO010F010.Visible = False

                chk264ZALVANO010F010.Visible = False
                pnl341ZALVANO010F010.Visible = False                                                '貸出物４表示部品グループ

                '全選択チェッククリア
                chk006ZALVANO010F010.Checked = False
                chk131ZALVANO010F010.Checked = False
                chk218ZALVANO010F010.Checked = False
                chk264ZALVANO010F010.Checked = False
            Else
                '表示部品再定義
                chk006ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk006ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                chk131ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM

                lbl088ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                lbl088ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                lbl089ZALVANO010F010.Text = Nothing
                ' chk131 gets its colour after the label lines, but each assignment is
                ' independent, so the order within this branch does not change the result.
                chk131ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)

                chk218ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk218ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)

                chk264ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk264ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)

                lbl342ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                lbl342ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                lbl343ZALVANO010F010.Text = Nothing
            End If

            '貸出物５
            recZALVANO = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.LendItem5)
            If recZALVANO Is Nothing OrElse String.IsNullOrEmpty(recZALVANO.LENDITEM_NM) Then
                chk007ZALVANO010F010.Visible = False
                chk132ZALVANO010F010.Visible = False
                ' Same panel-level hiding as slots three and four, applied to pnl098 and pnl352.
                pnl098ZALVANO010F010.Visible = False                                                '貸出物５表示部品グループ

                chk219ZALVANO010F010.Visible = False

                chk265ZALVANO010F010.Visible = False
                pnl352ZALVANO010F010.Visible = False                                                '貸出物５表示部品グループ

                '全選択チェッククリア
                chk007ZALVANO010F010.Checked = False
                chk132ZALVANO010F010.Checked = False
                chk219ZALVANO010F010.Checked = False
                chk265ZALVANO010F010.Checked = False
            Else
                '表示部品再定義
                chk007ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk007ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                chk132ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk132ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)

                lbl099ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                lbl099ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                lbl100ZALVANO010F010.Text = Nothing

                chk219ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk219ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)

                chk265ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                chk265ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)

                lbl353ZALVANO010F010.Text = recZALVANO.LENDITEM_RNM
                lbl353ZALVANO010F010.ForeColor = cliMTM_LendItem.getUNITColor(recZALVANO.UNIT_CD)
                lbl354ZALVANO010F010.Text = Nothing
            End If

            ' peBarcode_Recipt_Print is refreshed from the environment setting only in this
            ' branch. When barcode use is off, it keeps whatever value it held before this call.
            If peBarcode_Use = Enum_YesNo.Yes Then
                peBarcode_Recipt_Print = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00104)

                If peBarcode_Recipt_Print = Enum_YesNo.Yes Then
                    '利用者管理権限によるバーコード印刷の制御（有りの場合は権限チェックする）
                    Dim chkAuth As Boolean = cliXTM_User.getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD6_Print)
                    ' grp476 is shown only when all three hold: barcode use is Yes, the print
                    ' setting is Yes, and getAuthority grants PRD6_Print. Any other combination
                    ' hides it.
                    If chkAuth Then
                        'グループボックスを表示
                        grp476ZALVANO010F010.Visible = True
                    Else
                        'グループボックスを非表示
                        grp476ZALVANO010F010.Visible = False
                    End If
                Else
                    'グループボックスを非表示
                    grp476ZALVANO010F010.Visible = False
                End If
                'バーコードを使用する場合
                'ラジオボタンを表示
                rdo022ZALVANO010F010.Visible = True
                ' The radio buttons are shown whenever barcode use is Yes, whatever the print
                ' setting or authority. Their Checked state is left as it was.
                rdo146ZALVANO010F010.Visible = True
                rdo226ZALVANO010F010.Visible = True
                rdo277ZALVANO010F010.Visible = True
                rdo385ZALVANO010F010.Visible = True
                rdo460ZALVANO010F010.Visible = True
            Else
                'バーコードを使用しない場合
                'グループボックスを非表示
                grp476ZALVANO010F010.Visible = False
                'ラジオボタンをチェックはずし、非表示
                rdo022ZALVANO010F010.Checked = False
                ' Each button is unchecked before it is hidden, so a hidden barcode option cannot
                ' remain the selected choice.
                rdo022ZALVANO010F010.Visible = False
                rdo146ZALVANO010F010.Checked = False
                rdo146ZALVANO010F010.Visible = False
                rdo226ZALVANO010F010.Checked = False
                rdo226ZALVANO010F010.Visible = False
                rdo277ZALVANO010F010.Checked = False
                rdo277ZALVANO010F010.Visible = False
                rdo385ZALVANO010F010.Checked = False
                rdo385ZALVANO010F010.Visible = False
                rdo460ZALVANO010F010.Checked = False
                rdo460ZALVANO010F010.Visible = False
            End If

            '所在ｺｰﾄﾞ必須項目制御
            If peLct_Cd_Require = Enum_Required_Flg.Required Then
                ' Either of the two flags is enough to paint both labels in CST_REQUIRED_COLOR.
                ' Neither branch resets the colour, so when both flags are off the labels keep the
                ' colour they already had.
                lbl175ZALVANO010F010.ForeColor = CST_REQUIRED_COLOR
                lbl409ZALVANO010F010.ForeColor = CST_REQUIRED_COLOR
            End If
            If pstrLct_Cd_Require = 1 Then
                lbl175ZALVANO010F010.ForeColor = CST_REQUIRED_COLOR
                lbl409ZALVANO010F010.ForeColor = CST_REQUIRED_COLOR
            End If

            ' Only Enum_UseLendPrepare.Use shows rdo490 and btn492. Every other value unchecks the
            ' radio button before hiding both controls.
            Select Case peLendPrepare_Use
                Case Enum_UseLendPrepare.Use
                    rdo490ZALVANO010F010.Visible = True
                    btn492ZALVANO010F010.Visible = True             '貸出予約実行ボタン
                Case Else
                    rdo490ZALVANO010F010.Checked = False
                    rdo490ZALVANO010F010.Visible = False
                    btn492ZALVANO010F010.Visible = False            '貸出予約実行ボタン
            End Select


        Catch ex As Exception
            ' Throw rethrows with the original stack trace, and the catch adds nothing else.
            ' Control changes made before the failure stay in place.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 現在の貸出物（１～5）がヌルブランクであるかどうか。
    ''' </summary>
    ''' <returns>True:すべてNULLブランク False:１つ以上設定されている</returns>
    ''' <remarks></remarks>
    Private Function chkLendItemAllEmpty() As Boolean
        ' Returns True only when no record in parLendItem has a non-empty LENDITEM_NM; an empty
        ' parLendItem also yields True. For example, names of "", Nothing and "X" give a count of
        ' 1 and return False.
        log(TELREMEX.clsSysMst.logLevel.DBG, "chkLendItemAllEmpty", "貸出物有無チェック処理")

        Dim int_EvalCount As Integer

        Try
            int_EvalCount = 0
            For Each recLendItem As BRIVIVEL.datMTM_LENDITEM In parLendItem
                If Not String.IsNullOrEmpty(recLendItem.LENDITEM_NM) Then
                    int_EvalCount += 1
                End If
            Next

            ' Only whether the count is zero matters here; the actual count is not returned or
            ' used elsewhere.
            If int_EvalCount = 0 Then
                Return True
            End If

            Return False

        Catch ex As Exception
            Throw

        End Try

    End Function


End Class
