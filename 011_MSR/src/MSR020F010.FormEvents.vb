' Sets up a summary screen, saves its search values when it closes, and opens the list screens
' from its buttons. On load it does several things in turn. It reads lend items into two combo
' boxes and five checkboxes. It reads a start time and three counts from the first info row into
' labels and disables list buttons whose count is zero. It enables condition-specific buttons from
' a condition query. It then shows or hides the lend-item panel by user authority and restores
' saved values. On close those values are saved when the panel is visible and the owner did not
' cancel, and every list button shares one click handler that builds the next form by button name.
Imports XCM.clsMSTCOMMON
Imports TELREMEX.BT_MultiComboBox

Partial Public Class MSR020F010
    Inherits MSR000F010

#Region "定数定義"

#End Region

#Region "変数定義"

#End Region

#Region "フォームイベント"

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    Private Sub MSR020F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(TELREMEX.clsSysMst.logLevel.NRM, "MSR020F010_Load", "フォームロード START")

        Try

            ' One connection serves all three queries below; setSql is called with the query id
            ' before each execQueryDa fills its table, so the order of each pair must be kept.
            Using clsDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Using dtLENDITEM As DataTable = New DataTable
                    '▼Main(201412HSP) 請求コンボ初期設定対応
                    ' 請求項目コンボボックスにデータ設定
                    setSql(clsDB, ENUM_SQL.SEL_LENDITEM)
                    ' コンボボックスの値を全てテーブルから取得
                    clsDB.execQueryDa(dtLENDITEM)

                    ' Rows.Count decides whether the combos and the buttons that read them can be
                    ' used at all.
                    If dtLENDITEM IsNot Nothing AndAlso dtLENDITEM.Rows.Count > 0 Then
                        With cmb057MSR020F010
                            ' Each combo gets its own copy of the table, which keeps the two
                            ' selections independent; two controls bound to one table would share
                            ' a single position in the form's binding context, and the copies also
                            ' outlive the table disposed at the end of this Using block.
                            .DataSource = dtLENDITEM.Copy
                            ' ドロップダウン幅設定
                            .setDropDownWidth()
                            '▼移転時の表示不具合修正
                            .SelectedIndex = 0
                            '▲移転時の表示不具合修正
                        End With
                        ' Same setup as the first combo, with a separate copy for the second one.
                        With cmb061MSR020F010
                            .DataSource = dtLENDITEM.Copy
                            ' ドロップダウン幅設定
                            .setDropDownWidth()
                            '▼移転時の表示不具合修正
                            .SelectedIndex = 0
                            '▲移転時の表示不具合修正
                        End With
                    Else
                        ' With no lend items neither combo has a value to offer, so both are
                        ' disabled together with btn058, btn062, btn063 and btn064, the buttons
                        ' that pass a combo's SelectedValue in btnShowList_Click.
                        cmb057MSR020F010.Enabled = False
                        btn058MSR020F010.Enabled = False
                        cmb061MSR020F010.Enabled = False
                        btn062MSR020F010.Enabled = False
                        btn063MSR020F010.Enabled = False
                        btn064MSR020F010.Enabled = False
                    End If
                    '▲Main(201412HSP) 請求コンボ初期設定対応

                    '基礎項目
                    For Each rowLENDITEM As DataRow In dtLENDITEM.Rows
                        ' Each row is matched by LENDITEM_CD to one of five checkboxes through
                        ' setLendItem; rows with any other code are ignored, and an empty table
                        ' skips the loop.
                        Select Case rowLENDITEM.Item("LENDITEM_CD")
                            Case TELREMEX.clsConst.Enum_Lenditem.MedicalRecord
                                setLendItem(chk078MSR020F010, rowLENDITEM)

                            Case TELREMEX.clsConst.Enum_Lenditem.Summary
                                setLendItem(chk079MSR020F010, rowLENDITEM)

                            Case TELREMEX.clsConst.Enum_Lenditem.LendItem3
                                setLendItem(chk080MSR020F010, rowLENDITEM)

                            Case TELREMEX.clsConst.Enum_Lenditem.LendItem4
                                setLendItem(chk081MSR020F010, rowLENDITEM)

                            Case TELREMEX.clsConst.Enum_Lenditem.LendItem5
                                setLendItem(chk082MSR020F010, rowLENDITEM)

                        End Select
                    Next
                End Using

                ' -----------------------------------------
                ' 基本情報
                ' -----------------------------------------
                Using dtINFO As New DataTable
                    setSql(clsDB, ENUM_SQL.SEL_INFO)
                    clsDB.execQueryDa(dtINFO)
                    ' Only the first row is read; with no rows the labels and buttons keep their
                    ' designer state and the condition query below is not run.
                    If dtINFO.Rows.Count > 0 Then
                        With dtINFO.Rows(0)
                            '基本情報
                            If IsDate(.Item("START_DT")) Then
                                ' A START_DT that IsDate rejects, such as DBNull, leaves both the
                                ' date label and the time label as they were.
                                lbl002MSR020F010.Text = CType(.Item("START_DT"), Date).ToString("yyyy/MM/dd")
                                lbl003MSR020F010.Text = CType(.Item("START_DT"), Date).ToString("HH:mm:ss")
                            End If

                            ' Counts are shown with thousands separators, so 12345 becomes 12,345.
                            lbl006MSR020F010.Text = CInt(.Item("PATIENT_NUM")).ToString("#,##0")
                            lbl010MSR020F010.Text = CInt(.Item("HSP_HISTORY_NUM")).ToString("#,##0")
                            lbl014MSR020F010.Text = CInt(.Item("CH_NUM")).ToString("#,##0")

                            '各一覧遷移ボタンの制御 ---------------------------------------
                            If .Item("PATIENT_NUM") = 0 Then
                                ' A zero count leaves nothing to list, so the button that opens
                                ' that list is disabled.
                                btn007MSR020F010.Enabled = False
                            End If

                            ' Same rule for the second count and its list button.
                            If .Item("HSP_HISTORY_NUM") = 0 Then
                                btn011MSR020F010.Enabled = False
                            End If

                            ' With a zero third count, every list button based on it is disabled
                            ' and the per-condition query is skipped.
                            If .Item("CH_NUM") = 0 Then
                                btn015MSR020F010.Enabled = False
                                btn018MSR020F010.Enabled = False
                                btn019MSR020F010.Enabled = False
                                btn023MSR020F010.Enabled = False
                                btn024MSR020F010.Enabled = False
                                btn028MSR020F010.Enabled = False
                                btn032MSR020F010.Enabled = False
                                btn036MSR020F010.Enabled = False
                                btn039MSR020F010.Enabled = False
                                btn042MSR020F010.Enabled = False
                                btn046MSR020F010.Enabled = False
                                btn049MSR020F010.Enabled = False
                                btn053MSR020F010.Enabled = False
                                btn067MSR020F010.Enabled = False
                            Else
                                Using dtCND As New DataTable
                                    ' The condition query runs only when the third count is
                                    ' non-zero; each row's TABLE_CD picks one WHERE-type button to
                                    ' switch on, and this loop only enables buttons, never
                                    ' disables them.
                                    setSql(clsDB, ENUM_SQL.SEL_CND)
                                    clsDB.execQueryDa(dtCND)
                                    For Each rowCND As DataRow In dtCND.Rows
                                        ' Codes not listed in any Case leave every button
                                        ' unchanged; several codes can map to one button, and a
                                        ' repeated code simply enables the same button again.
                                        Select Case rowCND.Item("TABLE_CD")

                                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE
                                                btn020MSR020F010.Enabled = True

                                            ' Both of these codes enable the same WHERE button for
                                            ' the MSR070F010 list.
                                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE,
                                                 clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR
                                                btn025MSR020F010.Enabled = True

                                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE
                                                btn029MSR020F010.Enabled = True

                                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST
                                                btn033MSR020F010.Enabled = True

                                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD
                                                btn050MSR020F010.Enabled = True

                                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY
                                                btn054MSR020F010.Enabled = True

                                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LENDITM,
                                                 clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR,
                                                 clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU,
                                                 clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3,
                                                 clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4,
                                                 clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5
                                                btn054MSR020F010.Enabled = True

                                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH
                                                btn043MSR020F010.Enabled = True

                                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND,
                                                 clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C,
                                                 clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C,
                                                 clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C,
                                                 clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C,
                                                 clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C
                                                ' btn063 opens its list with cmb061's SelectedValue,
                                                ' so it is enabled only when that combo was filled;
                                                ' otherwise it stays disabled from the empty
                                                ' lend-item branch above.
                                                If cmb061MSR020F010.Enabled = True Then
                                                    btn063MSR020F010.Enabled = True
                                                End If
                                        End Select
                                    Next
                                End Using
                            End If
                        End With
                    End If
                End Using
            End Using

            ' 利用者の権限を取得する
            Dim clsXTM_USER As New BRIVIVEL.clsXTM_USER
            ' The whole lend-item area is hidden when the user has neither authority, or when none
            ' of the five checkboxes is visible at this point. For example, a user holding only
            ' PRD1_Tokusoku, with chk079 visible, takes the Else branch, and there only btn083 to
            ' btn086 are hidden.
            If (Not clsXTM_USER.getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Zyuryou_Kasidasi) AndAlso
                Not clsXTM_USER.getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Tokusoku)) OrElse
               Not (chk078MSR020F010.Visible OrElse
                    chk079MSR020F010.Visible OrElse
                    chk080MSR020F010.Visible OrElse
                    chk081MSR020F010.Visible OrElse
                    chk082MSR020F010.Visible) Then
                ' Hides the label, the panel, all five checkboxes, btn083 to btn088 and chk089;
                ' the closing handler tests pnl077's visibility, so saving is skipped for such
                ' users.
                lbl076MSR020F010.Visible = False
                pnl077MSR020F010.Visible = False
                chk078MSR020F010.Visible = False
                chk079MSR020F010.Visible = False
                chk080MSR020F010.Visible = False
                chk081MSR020F010.Visible = False
                chk082MSR020F010.Visible = False
                btn083MSR020F010.Visible = False
                btn084MSR020F010.Visible = False
                btn085MSR020F010.Visible = False
                btn086MSR020F010.Visible = False
                btn087MSR020F010.Visible = False
                btn088MSR020F010.Visible = False
                chk089MSR020F010.Visible = False
            Else
                ' Without PRD1_Zyuryou_Kasidasi the four buttons btn083 to btn086 are hidden while
                ' the rest of the panel stays.
                If Not clsXTM_USER.getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Zyuryou_Kasidasi) Then
                    btn083MSR020F010.Visible = False
                    btn084MSR020F010.Visible = False
                    btn085MSR020F010.Visible = False
                    btn086MSR020F010.Visible = False
                End If
                ' Without PRD1_Tokusoku, btn087, btn088 and chk089 are hidden.
                If Not clsXTM_USER.getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Tokusoku) Then
                    btn087MSR020F010.Visible = False
                    btn088MSR020F010.Visible = False
                    chk089MSR020F010.Visible = False
                End If

                ' 検索条件を復元
                LoadLastValue(LastValueCtl, Nothing)

                '▼画面項目の編集許可範囲について(20180329)_2
                If chk078MSR020F010.Visible = False Then
                    ' A hidden checkbox must not stay checked, since the user could not see or
                    ' change it.
                    chk078MSR020F010.Checked = False
                End If
                If chk079MSR020F010.Visible = False Then
                    chk079MSR020F010.Checked = False
                End If
                If chk080MSR020F010.Visible = False Then
                    chk080MSR020F010.Checked = False
                End If
                If chk081MSR020F010.Visible = False Then
                    chk081MSR020F010.Checked = False
                End If
                If chk082MSR020F010.Visible = False Then
                    chk082MSR020F010.Checked = False
                End If
                ' At least one checkbox must end up checked. For example, if all five restored
                ' values are unchecked, chk078 is checked as the default.
                If Not (chk078MSR020F010.Checked OrElse
                        chk079MSR020F010.Checked OrElse
                        chk080MSR020F010.Checked OrElse
                        chk081MSR020F010.Checked OrElse
                        chk082MSR020F010.Checked) Then
                    chk078MSR020F010.Checked = True
                End If
                '▲画面項目の編集許可範囲について(20180329)_2

            End If

        Catch ex As Exception
            ' Any failure while loading is passed to ErrorProc and then CancelProc runs, so a
            ' partly initialised screen does not continue as if loading had succeeded.
            ErrorProc(ex, True)
            CancelProc()

        End Try

    End Sub

    ''' <summary>
    ''' フォームクローズ
    ''' </summary>
    Private Sub MSR020F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(TELREMEX.clsSysMst.logLevel.NRM, "MSR001F010_FormClosing", "フォームクローズ START")

        '検索条件保持処理
        Try
            ' Values are saved only when the owner form's cancel flag is off and the lend-item
            ' panel is visible. Any exception here is swallowed, including one from the cast or
            ' from a missing Owner, so a failed save never stops the form from closing.
            If Not CType(Me.Owner, TELREMEX.frmBase).getCancelFlg _
            AndAlso pnl077MSR020F010.Visible = True Then
                SaveLastValue(LastValueCtl, Nothing)
            End If
        Catch ex As Exception

        End Try

        ' Kept in a separate Try, so the shared closing work in FormClosingProc runs even when
        ' saving the values failed.
        Try
            ' 共通クローズ処理
            FormClosingProc(False)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            ' Cleared in Finally, so the reference is dropped even when FormClosingProc throws.
            LastValueCtl = Nothing
        End Try

    End Sub

#End Region

#Region "各一覧遷移ボタンイベント"

    ''' <summary>
    ''' 各一覧遷移クリックイベント
    ''' </summary>
    Private Sub btnShowList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn007MSR020F010.Click,
                                                                                        btn011MSR020F010.Click,
                                                                                        btn015MSR020F010.Click,
                                                                                        btn020MSR020F010.Click,
                                                                                        btn019MSR020F010.Click,
                                                                                        btn018MSR020F010.Click,
                                                                                        btn025MSR020F010.Click,
                                                                                        btn024MSR020F010.Click,
                                                                                        btn023MSR020F010.Click,
                                                                                        btn029MSR020F010.Click,
                                                                                        btn028MSR020F010.Click,
                                                                                        btn033MSR020F010.Click,
                                                                                        btn032MSR020F010.Click,
                                                                                        btn036MSR020F010.Click,
                                                                                        btn039MSR020F010.Click,
                                                                                        btn043MSR020F010.Click,
                                                                                        btn042MSR020F010.Click,
                                                                                        btn046MSR020F010.Click,
                                                                                        btn050MSR020F010.Click,
                                                                                        btn049MSR020F010.Click,
                                                                                        btn054MSR020F010.Click,
                                                                                        btn053MSR020F010.Click,
                                                                                        btn058MSR020F010.Click,
                                                                                        btn067MSR020F010.Click,
                                                                                        btn062MSR020F010.Click,
                                                                                        btn063MSR020F010.Click,
                                                                                        btn064MSR020F010.Click

        log(TELREMEX.clsSysMst.logLevel.NRM, "btnShowList_Click", "各一覧遷移ボタン START")

        ' Declared outside the Try, so the Finally block can clear it whatever path is taken.
        Dim frmNextMSR As MSR000F020 = Nothing
        Try
            ' The wait cursor is set before the next form is built and is reset in Finally, even
            ' when construction throws.
            Me.Cursor = Cursors.WaitCursor

            ' sender.name is resolved at run time and compared with each button's Name. A sender
            ' with no matching Case leaves frmNextMSR as Nothing, so no form is opened.
            Select Case sender.name

                Case btn007MSR020F010.Name
                    ' Lists without a search type take only SearchNo, the value that every target
                    ' form receives.
                    frmNextMSR = New MSR030F010(SearchNo)

                Case btn011MSR020F010.Name
                    frmNextMSR = New MSR040F010(SearchNo)

                Case btn015MSR020F010.Name
                    frmNextMSR = New MSR050F010(SearchNo)

                Case btn018MSR020F010.Name
                    ' MAIN, ALL and WHERE open the same list with different search types. The
                    ' WHERE button is the one enabled by a matching condition at load, for example
                    ' btn020 by LORRIRIA_DISEASE.
                    frmNextMSR = New MSR060F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.MAIN)

                Case btn019MSR020F010.Name
                    ' ALL variant of the MSR060F010 list.
                    frmNextMSR = New MSR060F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.ALL)


                Case btn020MSR020F010.Name
                    frmNextMSR = New MSR060F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.WHERE)

                Case btn023MSR020F010.Name
                    frmNextMSR = New MSR070F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.MAIN)

                Case btn024MSR020F010.Name
                    frmNextMSR = New MSR070F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.ALL)

                Case btn025MSR020F010.Name
                    frmNextMSR = New MSR070F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.WHERE)

                Case btn028MSR020F010.Name
                    ' The MSR080F010 and MSR090F010 lists have only ALL and WHERE buttons here,
                    ' with no MAIN variant.
                    frmNextMSR = New MSR080F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.ALL)

                Case btn029MSR020F010.Name
                    frmNextMSR = New MSR080F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.WHERE)

                Case btn032MSR020F010.Name
                    frmNextMSR = New MSR090F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.ALL)

                Case btn033MSR020F010.Name
                    frmNextMSR = New MSR090F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.WHERE)

                Case btn036MSR020F010.Name
                    frmNextMSR = New MSR100F010(SearchNo)

                Case btn039MSR020F010.Name
                    frmNextMSR = New MSR110F010(SearchNo)

                Case btn042MSR020F010.Name
                    ' btn043, enabled by LORRIRIA_PATH at load, opens this list's WHERE variant.
                    frmNextMSR = New MSR150F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.ALL)

                Case btn043MSR020F010.Name
                    frmNextMSR = New MSR150F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.WHERE)

                Case btn046MSR020F010.Name
                    frmNextMSR = New MSR120F010(SearchNo)

                Case btn049MSR020F010.Name
                    ' btn050, enabled by LORRIRIA_CB_CHILD at load, opens this list's WHERE
                    ' variant.
                    frmNextMSR = New MSR130F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.ALL)

                Case btn050MSR020F010.Name
                    frmNextMSR = New MSR130F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.WHERE)

                Case btn053MSR020F010.Name
                    ' btn054, enabled at load by LORRIRIA_EMERGENCY and by the LENDITM code group,
                    ' opens this list's WHERE variant.
                    frmNextMSR = New MSR140F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.ALL)

                Case btn054MSR020F010.Name
                    frmNextMSR = New MSR140F010(SearchNo, MSR000F020.ENUM_SEARCHTYPE.WHERE)

                Case btn058MSR020F010.Name
                    ' The lend item selected in cmb057 is passed on. This button is disabled when
                    ' no lend items were loaded, so the combo is not empty when it can be clicked.
                    frmNextMSR = New MSR160F010(SearchNo, cmb057MSR020F010.SelectedValue)

                Case btn062MSR020F010.Name
                    ' btn062, btn063 and btn064 all pass cmb061's selected item and differ only in
                    ' search type: MAIN, WHERE and ALL.
                    frmNextMSR = New MSR170F010(SearchNo, cmb061MSR020F010.SelectedValue, MSR000F020.ENUM_SEARCHTYPE.MAIN)

                Case btn063MSR020F010.Name
                    frmNextMSR = New MSR170F010(SearchNo, cmb061MSR020F010.SelectedValue, MSR000F020.ENUM_SEARCHTYPE.WHERE)

                Case btn064MSR020F010.Name
                    frmNextMSR = New MSR170F010(SearchNo, cmb061MSR020F010.SelectedValue, MSR000F020.ENUM_SEARCHTYPE.ALL)

                Case btn067MSR020F010.Name
                    frmNextMSR = New MSR180F010(SearchNo)

            End Select

            '遷移先画面がある場合は遷移
            If Not frmNextMSR Is Nothing Then
                ' The new form is handed to nextForm only when a Case matched.
                nextForm(frmNextMSR)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            ' Clears the local reference after nextForm returns or an error occurs; the form
            ' itself is handled by nextForm.
            frmNextMSR = Nothing
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region


End Class
