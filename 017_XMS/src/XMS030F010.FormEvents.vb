' Drives the user master screen's events. On load it binds the staff combo and the user list grid,
' then builds one permission tab for each licensed product that has function rows, plus a detail
' tab when product 1 or 3 is licensed. setTabProduct reads the license list and the product and
' function tables, and calls setTabPageFnc for each product. setTabPageFnc pairs the product's
' labels with its radio buttons through a clsXMS030F010 object, which is kept in cliFlag, and
' wires the handlers that enable dependent group boxes. The combo's GotFocus and Validated
' handlers share BackKeyCd, so data reloads only when the code text changed. Closing disposes the
' cliFlag objects and the tables bound to the combo and grid.
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class XMS030F010
    Inherits XMS000F010

    Sub New()
        ' m_meisaiDt is cleared before the designer builds the controls.
        m_meisaiDt = Nothing
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    ''' <summary>
    '''   	使用者マスタ画面の読み込み処理(内部)
    ''' </summary>
    ''' <param name="sender">     日付発生元オブジェクト	</param>
    ''' <param name="e">         イベント発生時のデータ　	</param>
    Private Sub XMS030F010_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' If the form has already been disposed, the handler returns before logging or touching
        ' any control.
        If Me.IsDisposed Then Exit Sub

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "使用者マスタ画面＿初期設定 Start")

        ' Setup order matters. The password box is masked, the staff combo is bound, and the grid
        ' is configured and filled. cliFlag is created before setTabProduct runs, because
        ' setTabProduct's calls to setTabPageFnc add to that list. Exceptions rethrown by
        ' setStaffCombo, setTabProduct and setTabPageFnc all land in the Catch below, which
        ' reports them and then calls CancelProc.
        Try
            'パスワード
            txt005XMS030F010.PasswordChar = "*"c  '20120208 added
            '使用者コンボセット
            setStaffCombo()
            '一覧をセット
            With dgv214XMS030F010
                ' With AutoGenerateColumns off, the grid shows only its designer columns and
                ' ignores extra columns in the bound table.
                .AutoGenerateColumns = False
                Dim gsty As New clsGridStyle
                Try
                    gsty.setGridHeight(dgv214XMS030F010)
                Finally
                    gsty = Nothing
                End Try
            End With
            setGridData()
            ' cliFlag must exist before setTabProduct, because setTabPageFnc calls cliFlag.Add for
            ' every object it keeps. FormClosing later disposes and releases this same list.
            cliFlag = New List(Of clsXMS030F010)
            '-----------------------------------------------
            'システム名設定
            setTabProduct()  '20120208
            Me.pRepId = clsReportMastFunc.Enum_ReportId.eXMS030R010
            ' Focus starts on the user combo. Its GotFocus handler stores the current text in
            ' BackKeyCd, which becomes the baseline that Validated compares against.
            cmb002XMS030F010.Select()
        Catch ex As Exception
            ErrorProc(ex, True)
            CancelProc()
        End Try
    End Sub
    ''' <summary>
    '''   	使用者マスタ画面の終了処理(内部)
    ''' </summary>
    ''' <param name="sender">     日付発生元オブジェクト	</param>
    ''' <param name="e">         イベント発生時のデータ　	</param>
    Private Sub XMS030F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "使用者マスタ画面＿閉じる Start")

        Try
            ' Closing first sets the close flag and then calls backForm on the owner, which is
            ' cast to frmBase. If the owner is Nothing or another type, the exception is reported
            ' through ErrorProc. The Finally cleanup still runs, and this handler never sets
            ' e.Cancel.
            setCloseFlg()
            CType(Owner, frmBase).backForm(False)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Every clsXMS030F010 created by setTabPageFnc is disposed here. If Load failed before
            ' cliFlag was created, the For Each on Nothing throws and the empty Catch swallows it.
            ' cliFlag is set to Nothing in either case, so the cleanup below still runs.
            Try
                For Each clidata As clsXMS030F010 In cliFlag
                    clidata.Dispose()
                Next
                cliFlag.Clear()
            Catch exx As Exception
            Finally
                cliFlag = Nothing
            End Try
            ' The tables bound to the combo and the grid are disposed as DataTables and detached,
            ' so neither control keeps a reference after closing.
            With cmb002XMS030F010
                If .DataSource IsNot Nothing Then
                    CType(.DataSource, DataTable).Dispose()
                    .DataSource = Nothing
                End If
            End With
            With dgv214XMS030F010
                If .DataSource IsNot Nothing Then
                    CType(.DataSource, DataTable).Dispose()
                    .DataSource = Nothing
                End If
            End With
        End Try
    End Sub
    ''' <summary>
    '''   	使用者マスタ【保存】ボタンクリック
    ''' </summary>
    ''' <param name="sender">     日付発生元オブジェクト	</param>
    ''' <param name="e">         イベント発生時のデータ　	</param>
    Private Sub btn006XMS000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn006XMS000F010.Click
        log(clsSysMst.logLevel.NRM, "btn006XMS000F010_Click", "保存ボタンクリック Start")

        ' Saving is delegated wholly to UpdProc. Any exception it throws is reported through
        ' ErrorProc instead of escaping the click handler.
        Try
            'アップデート処理
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    '''   	使用者マスタ【削除】ボタンクリック
    ''' </summary>
    ''' <param name="sender">     日付発生元オブジェクト	</param>
    ''' <param name="e">         イベント発生時のデータ　	</param>
    Private Sub btn007XMS000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn007XMS000F010.Click
        log(clsSysMst.logLevel.NRM, "btn007XMS000F010_Click", "削除ボタンクリック Start")

        ' Deletion works the same way as saving: DelProc does all the work, and its failures are
        ' reported through ErrorProc.
        Try
            'デリート処理
            DelProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    '''   	職員検索【検索】ボタンクリック
    ''' </summary>
    ''' <param name="sender">     日付発生元オブジェクト	</param>
    ''' <param name="e">         イベント発生時のデータ　	</param>
    Private Sub btn001XMS030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001XMS030F010.Click
        log(clsSysMst.logLevel.NRM, "btn040XMS030F010_Click", "職員検索ボタンクリック Start")
        Dim staNyusi As clsStaff = Nothing
        ' A new clsStaff is created on each click and released in Finally. dspStaffForm receives
        ' this form, the combo's name, its LinkControl, the insert mode and the combo's DoctorFlg,
        ' so the search works against the user combo.
        Try
            staNyusi = New clsStaff
            With cmb002XMS030F010
                staNyusi.dspStaffForm(Me, .Name, .LinkControl, clsStaff.Enum_DspMode.eIns, .DoctorFlg)
            End With
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            staNyusi = Nothing
        End Try
    End Sub
    ''' <summary>
    '''   	使用者コンボGotFocus時の処理(内部)
    ''' </summary>
    ''' <param name="sender">     日付発生元オブジェクト	</param>
    ''' <param name="e">         イベント発生時のデータ　	</param>
    Private Sub cmb002XMS030F010_GotFocus(sender As Object, e As EventArgs) Handles cmb002XMS030F010.GotFocus
        log(clsSysMst.logLevel.NRM, "cmb002XMS030F010_GotFocus", "使用者コードフォーカス Start")
        ' Recording the text on entry gives Validated its baseline. If the user leaves the combo
        ' without changing the code, nothing is reloaded.
        Try
            'バックキー設定
            BackKeyCd = cmb002XMS030F010.Text
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    '''   	使用者コンボバリデート処理(内部)
    ''' </summary>
    ''' <param name="sender">     日付発生元オブジェクト	</param>
    ''' <param name="e">         イベント発生時のデータ　	</param>
    Private Sub cmb002XMS030F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb002XMS030F010.Validated
        log(clsSysMst.logLevel.NRM, "cmb002XMS030F010_Validated", "使用者コンボ選択 Start")

        Try
            ' Data reloads only when the text differs from BackKeyCd. Example: enter with "0001",
            ' type "0002" and leave. setData runs with the CD trigger, selGridRow gets -9, and
            ' "0002" is stored. A second validation with no edit then does nothing.
            If BackKeyCd <> cmb002XMS030F010.Text Then
                setData(ENUM_DISP_TRIGGER.CD)
                selGridRow(-9)
                'バックキー設定
                BackKeyCd = cmb002XMS030F010.Text
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    '''   	使用者コンボで選択されたときの処理(内部)
    ''' </summary>
    ''' <param name="sender">     日付発生元オブジェクト	</param>
    ''' <param name="e">         イベント発生時のデータ　	</param>
    Private Sub cmb002XMS030F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb002XMS030F010.SelectedIndexChanged
        log(clsSysMst.logLevel.NRM, "cmb002XMS030F010_SelectedIndexChanged", "使用者コンボ選択インデックス変更処理 Start")
        Try
            ' The enabled state of the whole permission tab control follows chkDeletableUser for
            ' the current combo text. It is re-evaluated on every selected index change.
            setCtlEnable(tab008XMS030F010, chkDeletableUser(cmb002XMS030F010.Text))
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    '''   	使用者一覧のデータグリッドダブルクリック
    ''' </summary>
    ''' <param name="sender">     日付発生元オブジェクト	</param>
    ''' <param name="e">         イベント発生時のデータ　	</param>
    Private Sub dgv214XMS030F010_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv214XMS030F010.CellDoubleClick
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "使用者一覧データグリッドダブルクリック Start")
        Try
            ' A RowIndex or ColumnIndex of -1 means a header was double-clicked, and nothing is
            ' loaded. A double-click on a data cell loads that user through the GRID trigger.
            If e.RowIndex <= -1 OrElse e.ColumnIndex <= -1 Then Exit Sub
            setData(ENUM_DISP_TRIGGER.GRID)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    '''   	診療情報管理・参照権限ラジオボタン変更
    ''' </summary>
    ''' <param name="sender">     日付発生元オブジェクト	</param>
    ''' <param name="e">         イベント発生時のデータ　	</param>
    Private Sub rdoMedicalRefernceOn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        '処理開始ログ
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
          "診療情報管理・参照権限ラジオボタン変更 Start")

        Try
            ' setTabPageFnc attaches this handler only on the MEDICAL tab. CheckedChanged fires
            ' both when the radio is checked and when it is unchecked, so the new Checked value
            ' enables or disables grp266. The DETAIL setup starts grp266 disabled.
            grp266XMS030F010.Enabled = CType(sender, RadioButton).Checked

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    '''   	貸出管理・登録／貸出権限ラジオボタン変更
    ''' </summary>
    ''' <param name="sender">     日付発生元オブジェクト	</param>
    ''' <param name="e">         イベント発生時のデータ　	</param>
    Private Sub rdoLendTourokuOn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        '処理開始ログ
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
          "貸出管理・登録／貸出権限ラジオボタン変更 Start")

        Try
            ' setTabPageFnc attaches this handler to the LEND registration permission radio. Its
            ' new state enables or disables the six child group boxes, which the DETAIL setup
            ' starts disabled.
            grp284XMS030F010.Enabled = CType(sender, RadioButton).Checked
            grp288XMS030F010.Enabled = CType(sender, RadioButton).Checked
            grp292XMS030F010.Enabled = CType(sender, RadioButton).Checked
            grp296XMS030F010.Enabled = CType(sender, RadioButton).Checked
            grp300XMS030F010.Enabled = CType(sender, RadioButton).Checked
            grp304XMS030F010.Enabled = CType(sender, RadioButton).Checked

            ' Turning the permission on checks the first radio of each child pair (285, 289, 293,
            ' 297, 301, 305). Turning it off checks the second (286, 290, 294, 298, 302, 306), so
            ' every child choice ends matching the parent.
            If CType(sender, RadioButton).Checked Then
                rdo285XMS030F010.Checked = True
                rdo289XMS030F010.Checked = True
                rdo293XMS030F010.Checked = True
                rdo297XMS030F010.Checked = True
                rdo301XMS030F010.Checked = True
                rdo305XMS030F010.Checked = True
            Else
                rdo286XMS030F010.Checked = True
                rdo290XMS030F010.Checked = True
                rdo294XMS030F010.Checked = True
                rdo298XMS030F010.Checked = True
                rdo302XMS030F010.Checked = True
                rdo306XMS030F010.Checked = True
            End If

            If Not CType(sender, RadioButton).Checked Then
                If rdo286XMS030F010.Checked = False Then rdo286XMS030F010.Checked = True
                If rdo290XMS030F010.Checked = False Then rdo290XMS030F010.Checked = True
                If rdo294XMS030F010.Checked = False Then rdo294XMS030F010.Checked = True
                If rdo298XMS030F010.Checked = False Then rdo298XMS030F010.Checked = True
                If rdo302XMS030F010.Checked = False Then rdo302XMS030F010.Checked = True
                If rdo306XMS030F010.Checked = False Then rdo306XMS030F010.Checked = True
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    '''   	使用者コンボセット(内部)
    ''' </summary>
    Private Sub setStaffCombo()
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
              "使用者コンボ設定 Start")

        Try
            With cmb002XMS030F010
                ' The combo displays STAFF_CD, shows STAFF_NM as its extended display, and takes
                ' STAFF_CD as its value. Text therefore carries the code that GotFocus, Validated
                ' and chkDeletableUser read.
                .DisplayMember = "STAFF_CD"
                .DisplayMemberEx = "STAFF_NM"
                .ValueMember = "STAFF_CD"
                Dim staffMaster As New clsXTM_STAFF
                Try
                    .DataSource = staffMaster.getStaffList
                Finally
                    staffMaster = Nothing
                End Try
                .setDropDownWidth()
            End With
        Catch ex As Exception
            ' Exceptions are rethrown unchanged to XMS030F010_Load, which reports them and calls
            ' CancelProc.
            Throw
        End Try
    End Sub
    ''' <summary>
    '''   	システム名選択処理(内部)
    ''' </summary>
    Private Sub setTabProduct()  '20120208
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
              "タブ表示制御 Start")
        Dim prd As clsXTM_PRODUCT = Nothing
        Dim aryLicence As ArrayList = Nothing
        Try
            '初期タブを全部削除
            With tab008XMS030F010
                ' Count is read once when the loop starts, and index 0 is removed on each pass.
                ' With three pages, the loop runs three times and removes all three.
                For idx As Integer = 0 To .TabPages.Count - 1
                    .TabPages.Remove(.TabPages(0))
                Next

                'ライセンス取得
                prd = New clsXTM_PRODUCT
                ' aryLicence holds the licensed product numbers. A product row becomes a tab only
                ' if IndexOf finds its PRD_NO in this list.
                aryLicence = prd.getLicense()

                ' One clsDB object serves both queries. It is disposed together with the two
                ' tables when the Using blocks end.
                Using cDb As New clsDB(clsSysMst.ctlConfigData, False)
                    Using dt As New DataTable, dt1 As New DataTable
                        ' Products are read in DSPORDER and then PRD_NO order, which is the order
                        ' in which their tabs are added.
                        cDb.setSQLDa("SELECT PRD_NO,PRD_NM " _
                                 & " FROM XTM_PRODUCT ORDER BY DSPORDER, PRD_NO", False)
                        cDb.execQueryDa(dt)
                        For Each r As DataRow In dt.Rows

                            If aryLicence.IndexOf(r("PRD_NO")) > -1 Then
                                ' The function query is set up again for each licensed product,
                                ' with @PRD_NO bound to the current product number.
                                cDb.setSQLDa("SELECT FNC_NO,FNC_NM,PRD_NO " _
                                             & " FROM XTM_FUNCTION WHERE PRD_NO = @PRD_NO ORDER BY DSPORDER, FNC_NO", False)
                                cDb.setParamDa("@PRD_NO", 0)
                                cDb.setValDa("@PRD_NO", r("PRD_NO"), False)
                                ' dt1 is reused for every product, so its rows are cleared before
                                ' each query. The row count and setTabPageFnc then see only this
                                ' product's functions.
                                dt1.Clear()
                                cDb.execQueryDa(dt1)
                                ' A licensed product with no function rows gets no tab.
                                If dt1.Rows.Count = 0 Then
                                    Continue For
                                End If
                                Dim tpgProduct As TabPage = Nothing
                                ' setTabPageFnc returns False for a product number it has no case
                                ' for, and tpgProduct stays Nothing. Continuing here avoids
                                ' setting Text on a missing page.
                                If Not setTabPageFnc(CType(r("PRD_NO"), clsXTM_PRODUCT.Enum_Product_No), dt1, tpgProduct) Then
                                    Continue For
                                End If
                                tpgProduct.Text = r("PRD_NM").ToString
                                .TabPages.Add(tpgProduct)
                            End If
                        Next
                    End Using
                End Using
                ' The detail tab is added after all product tabs when product 1 or 3 is licensed.
                ' Example: with licenses 3 and 5, it is added because 3 is present; with only 5,
                ' it is not. The call passes no function table and no tab output. It passes the
                ' license list, which the DETAIL case needs.
                If aryLicence.IndexOf(1) > -1 _
                OrElse aryLicence.IndexOf(3) > -1 Then
                    setTabPageFnc(CType(clsXTM_PRODUCT.Enum_Product_No.DETAIL, clsXTM_PRODUCT.Enum_Product_No), Nothing, Nothing, aryLicence)
                    .TabPages.Add(tpg264XMS030F010)
                End If
                ' A tab is selected only when at least one page was added. With no qualifying
                ' products, the tab control stays empty.
                If .TabPages.Count > 0 Then
                    .ItemSize = .ItemSize
                    .SelectedTab = .TabPages(0)
                End If
            End With
        Catch ex As Exception
            Throw
        Finally
            ' The license list is cleared and released even when an exception is being rethrown.
            prd = Nothing
            If aryLicence IsNot Nothing Then aryLicence.Clear()
            aryLicence = Nothing
        End Try
    End Sub
    ''' <summary>
    '''   	タブ内ラジオボタン表示制御(内部)
    ''' </summary>
    Private Function setTabPageFnc(ByVal ProductNo As clsXTM_PRODUCT.Enum_Product_No _
                                    , ByVal dt As DataTable _
                                    , ByRef tpgProduct As TabPage _
                                    , Optional ByVal aryLicence As ArrayList = Nothing _
                                    ) As Boolean
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
             "タブ内ラジオボタン表示制御 Start")
        ' Each call builds one clsXMS030F010 from this form and the product number. For products 1
        ' to 6, it sets tpgProduct to the designer tab page and registers label and radio pairs
        ' through setControl. The object is then configured from dt and wired to a change handler
        ' where one applies. It is kept in cliFlag until FormClosing disposes it.
        Try
            Dim clsDPC As New clsXMS030F010(Me, ProductNo)
            With clsDPC
                Select Case ProductNo
                    Case clsXTM_PRODUCT.Enum_Product_No.MEDICAL '1
                        tpgProduct = tpg009XMS030F010
                        .setControl(lbl014XMS030F010 _
                                    , rdo016XMS030F010 _
                                    , rdo017XMS030F010)
                        .setControl(lbl018XMS030F010 _
                                    , rdo020XMS030F010 _
                                    , rdo021XMS030F010)
                        .setControl(lbl022XMS030F010 _
                                    , rdo024XMS030F010 _
                                    , rdo025XMS030F010)
                        .setControl(lbl026XMS030F010 _
                                    , rdo028XMS030F010 _
                                    , rdo029XMS030F010)
                        .setControl(lbl030XMS030F010 _
                                    , rdo032XMS030F010 _
                                    , rdo033XMS030F010)
                        .setControl(lbl034XMS030F010 _
                                    , rdo036XMS030F010 _
                                    , rdo037XMS030F010)
                        .setControl(lbl038XMS030F010 _
                                    , rdo040XMS030F010 _
                                    , rdo041XMS030F010)
                        .setControl(lbl042XMS030F010 _
                                    , rdo044XMS030F010 _
                                    , rdo045XMS030F010)
                        .setControl(lbl046XMS030F010 _
                                    , rdo048XMS030F010 _
                                    , rdo049XMS030F010)
                        .setControl(lbl050XMS030F010 _
                                    , rdo052XMS030F010 _
                                    , rdo053XMS030F010)
                        .setControl(lbl215XMS030F010 _
                                    , rdo217XMS030F010 _
                                    , rdo218XMS030F010)
                        .setControl(lbl219XMS030F010 _
                                    , rdo221XMS030F010 _
                                    , rdo222XMS030F010)
                    Case clsXTM_PRODUCT.Enum_Product_No.CANCER '2
                        tpgProduct = tpg010XMS030F010
                        .setControl(lbl054XMS030F010 _
                                    , rdo056XMS030F010 _
                                    , rdo057XMS030F010)
                        .setControl(lbl058XMS030F010 _
                                    , rdo060XMS030F010 _
                                    , rdo061XMS030F010)
                        .setControl(lbl062XMS030F010 _
                                    , rdo064XMS030F010 _
                                    , rdo065XMS030F010)
                        .setControl(lbl066XMS030F010 _
                                    , rdo068XMS030F010 _
                                    , rdo069XMS030F010)
                        .setControl(lbl070XMS030F010 _
                                    , rdo072XMS030F010 _
                                    , rdo073XMS030F010)
                        .setControl(lbl074XMS030F010 _
                                    , rdo076XMS030F010 _
                                    , rdo077XMS030F010)
                        .setControl(lbl078XMS030F010 _
                                    , rdo080XMS030F010 _
                                    , rdo081XMS030F010)
                        .setControl(lbl082XMS030F010 _
                                    , rdo084XMS030F010 _
                                    , rdo085XMS030F010)
                        .setControl(lbl086XMS030F010 _
                                    , rdo088XMS030F010 _
                                    , rdo089XMS030F010)
                        .setControl(lbl090XMS030F010 _
                                    , rdo092XMS030F010 _
                                    , rdo093XMS030F010)
                    Case clsXTM_PRODUCT.Enum_Product_No.LEND '3
                        tpgProduct = tpg011XMS030F010
                        .setControl(lbl094XMS030F010 _
                                    , rdo096XMS030F010 _
                                    , rdo097XMS030F010)
                        ' The six setControlChildren calls attach child label and radio pairs
                        ' under lbl094, the same label as the setControl call above. These radio
                        ' pairs are the ones that rdoLendTourokuOn_CheckedChanged sets.
                        .setControlChildren(lbl094XMS030F010 _
                                    , lbl283XMS030F010 _
                                    , rdo285XMS030F010 _
                                    , rdo286XMS030F010)
                        .setControlChildren(lbl094XMS030F010 _
                                    , lbl287XMS030F010 _
                                    , rdo289XMS030F010 _
                                    , rdo290XMS030F010)
                        .setControlChildren(lbl094XMS030F010 _
                                    , lbl291XMS030F010 _
                                    , rdo293XMS030F010 _
                                    , rdo294XMS030F010)
                        .setControlChildren(lbl094XMS030F010 _
                                    , lbl295XMS030F010 _
                                    , rdo297XMS030F010 _
                                    , rdo298XMS030F010)
                        .setControlChildren(lbl094XMS030F010 _
                                    , lbl299XMS030F010 _
                                    , rdo301XMS030F010 _
                                    , rdo302XMS030F010)
                        .setControlChildren(lbl094XMS030F010 _
                                    , lbl303XMS030F010 _
                                    , rdo305XMS030F010 _
                                    , rdo306XMS030F010)
                        .setControl(lbl098XMS030F010 _
                                    , rdo100XMS030F010 _
                                    , rdo101XMS030F010)
                        .setControl(lbl102XMS030F010 _
                                    , rdo104XMS030F010 _
                                    , rdo105XMS030F010)
                        .setControl(lbl106XMS030F010 _
                                    , rdo108XMS030F010 _
                                    , rdo109XMS030F010)
                        .setControl(lbl110XMS030F010 _
                                    , rdo112XMS030F010 _
                                    , rdo113XMS030F010)
                        .setControl(lbl114XMS030F010 _
                                    , rdo116XMS030F010 _
                                    , rdo117XMS030F010)
                        .setControl(lbl118XMS030F010 _
                                    , rdo120XMS030F010 _
                                    , rdo121XMS030F010)
                        .setControl(lbl122XMS030F010 _
                                    , rdo124XMS030F010 _
                                    , rdo125XMS030F010)
                        .setControl(lbl130XMS030F010 _
                                    , rdo132XMS030F010 _
                                    , rdo133XMS030F010)
                    Case clsXTM_PRODUCT.Enum_Product_No.CASEFINDER '4
                        tpgProduct = tpg012XMS030F010
                        .setControl(lbl134XMS030F010 _
                                    , rdo136XMS030F010 _
                                    , rdo137XMS030F010)
                        .setControl(lbl138XMS030F010 _
                                    , rdo140XMS030F010 _
                                    , rdo141XMS030F010)
                        .setControl(lbl142XMS030F010 _
                                    , rdo144XMS030F010 _
                                    , rdo145XMS030F010)
                        .setControl(lbl146XMS030F010 _
                                    , rdo148XMS030F010 _
                                    , rdo149XMS030F010)
                        .setControl(lbl150XMS030F010 _
                                    , rdo152XMS030F010 _
                                    , rdo153XMS030F010)
                        .setControl(lbl154XMS030F010 _
                                    , rdo156XMS030F010 _
                                    , rdo157XMS030F010)
                        .setControl(lbl158XMS030F010 _
                                    , rdo160XMS030F010 _
                                    , rdo161XMS030F010)
                        .setControl(lbl162XMS030F010 _
                                    , rdo164XMS030F010 _
                                    , rdo165XMS030F010)
                        .setControl(lbl166XMS030F010 _
                                    , rdo168XMS030F010 _
                                    , rdo169XMS030F010)
                        .setControl(lbl170XMS030F010 _
                                    , rdo172XMS030F010 _
                                    , rdo173XMS030F010)
                    Case clsXTM_PRODUCT.Enum_Product_No.SYSTEM '5
                        tpgProduct = tpg013XMS030F010
                        .setControl(lbl174XMS030F010 _
                                    , rdo176XMS030F010 _
                                    , rdo177XMS030F010)
                        .setControl(lbl178XMS030F010 _
                                    , rdo180XMS030F010 _
                                    , rdo181XMS030F010)
                        .setControl(lbl182XMS030F010 _
                                    , rdo184XMS030F010 _
                                    , rdo185XMS030F010)
                        .setControl(lbl186XMS030F010 _
                                    , rdo188XMS030F010 _
                                    , rdo189XMS030F010)
                        .setControl(lbl190XMS030F010 _
                                    , rdo192XMS030F010 _
                                    , rdo193XMS030F010)
                        .setControl(lbl194XMS030F010 _
                                    , rdo196XMS030F010 _
                                    , rdo197XMS030F010)
                        .setControl(lbl198XMS030F010 _
                                    , rdo200XMS030F010 _
                                    , rdo201XMS030F010)
                        .setControl(lbl202XMS030F010 _
                                    , rdo204XMS030F010 _
                                    , rdo205XMS030F010)
                        .setControl(lbl206XMS030F010 _
                                    , rdo208XMS030F010 _
                                    , rdo209XMS030F010)
                        .setControl(lbl210XMS030F010 _
                                    , rdo212XMS030F010 _
                                    , rdo213XMS030F010)
                    Case clsXTM_PRODUCT.Enum_Product_No.BARCODE '6
                        tpgProduct = tpg223XMS030F010
                        .setControl(lbl224XMS030F010 _
                                    , rdo226XMS030F010 _
                                    , rdo227XMS030F010)
                        .setControl(lbl228XMS030F010 _
                                    , rdo230XMS030F010 _
                                    , rdo231XMS030F010)
                        .setControl(lbl232XMS030F010 _
                                    , rdo234XMS030F010 _
                                    , rdo235XMS030F010)
                        .setControl(lbl236XMS030F010 _
                                    , rdo238XMS030F010 _
                                    , rdo239XMS030F010)
                        .setControl(lbl240XMS030F010 _
                                    , rdo242XMS030F010 _
                                    , rdo243XMS030F010)
                        .setControl(lbl244XMS030F010 _
                                    , rdo246XMS030F010 _
                                    , rdo247XMS030F010)
                        .setControl(lbl248XMS030F010 _
                                    , rdo250XMS030F010 _
                                    , rdo251XMS030F010)
                        .setControl(lbl252XMS030F010 _
                                    , rdo254XMS030F010 _
                                    , rdo255XMS030F010)
                        .setControl(lbl256XMS030F010 _
                                    , rdo258XMS030F010 _
                                    , rdo259XMS030F010)
                        .setControl(lbl260XMS030F010 _
                                    , rdo262XMS030F010 _
                                    , rdo263XMS030F010)
                    Case clsXTM_PRODUCT.Enum_Product_No.DETAIL '21
                        ' DETAIL reads aryLicence, and setTabProduct passes the list only for this
                        ' case. When product 1 is licensed, three option groups become visible,
                        ' and grp266 starts disabled until the medical reference handler enables
                        ' it.
                        If aryLicence.IndexOf(1) > -1 Then
                            .setControl(Nothing _
                                        , Nothing _
                                        , rdo267XMS030F010 _
                                        , 1) '診療情報管理・参照権限ラジオボタン
                            lbl265XMS030F010.Visible = True
                            grp266XMS030F010.Visible = True
                            grp266XMS030F010.Enabled = False
                            .setControl(Nothing _
                                        , rdo273XMS030F010 _
                                        , rdo274XMS030F010 _
                                        , 4)
                            lbl271XMS030F010.Visible = True
                            grp272XMS030F010.Visible = True

                            .setControl(Nothing _
                                        , rdo277XMS030F010 _
                                        , rdo278XMS030F010 _
                                        , 3)
                            lbl275XMS030F010.Visible = True
                            grp276XMS030F010.Visible = True
                        End If
                        ' When product 3 is licensed, the lending group is shown and the six child
                        ' group boxes start disabled. rdoLendTourokuOn_CheckedChanged enables them
                        ' when the registration permission is turned on.
                        If aryLicence.IndexOf(3) > -1 Then
                            .setControl(Nothing _
                                        , rdo281XMS030F010 _
                                        , rdo282XMS030F010 _
                                        , 5) '貸出管理・登録／貸出権限ラジオボタン
                            lbl279XMS030F010.Visible = True
                            grp280XMS030F010.Visible = True

                            grp284XMS030F010.Enabled = False
                            grp288XMS030F010.Enabled = False
                            grp292XMS030F010.Enabled = False
                            grp296XMS030F010.Enabled = False
                            grp300XMS030F010.Enabled = False
                            grp304XMS030F010.Enabled = False
                        End If
                    Case Else
                        ' An unknown product number gets no tab. The object is disposed at once
                        ' and never reaches cliFlag, and returning False tells setTabProduct to
                        ' skip the product.
                        clsDPC.Dispose()
                        Return False
                End Select

                ' setDispCtl applies only when a function table is passed. The DETAIL call passes
                ' none.
                If dt IsNot Nothing Then .setDispCtl(dt)

                Select Case ProductNo
                    Case clsXTM_PRODUCT.Enum_Product_No.MEDICAL '1
                        With clsDPC
                            Dim ctl As Control = Nothing
                            Try
                                ' Handlers are wired only after setDispCtl, and only for MEDICAL
                                ' and LEND. When getControl returns the medical reference
                                ' permission control, its CheckedChanged drives grp266.
                                ctl = .getControl(clsXMS030F010.RCNO.MedicalReferencePermission, True)
                                If ctl IsNot Nothing Then
                                    AddHandler CType(ctl, RadioButton).CheckedChanged, AddressOf rdoMedicalRefernceOn_CheckedChanged
                                End If
                            Finally
                                ctl = Nothing
                            End Try
                        End With
                    Case clsXTM_PRODUCT.Enum_Product_No.LEND '3
                        With clsDPC
                            Dim ctl As Control = Nothing
                            Try
                                ' When getControl returns the LEND registration permission
                                ' control, its CheckedChanged drives the six child groups.
                                ' setTabProduct calls this only during Load, so each handler is
                                ' attached once.
                                ctl = .getControl(clsXMS030F010.RCNO.TourokuPermission, True)
                                If ctl IsNot Nothing Then
                                    AddHandler CType(ctl, RadioButton).CheckedChanged, AddressOf rdoLendTourokuOn_CheckedChanged
                                End If
                            Finally
                                ctl = Nothing
                            End Try
                        End With
                End Select
                ' Every object that reaches this point is kept in cliFlag, which Load created
                ' beforehand. FormClosing disposes it.
                cliFlag.Add(clsDPC)

            End With
            Return True
        Catch ex As Exception
            ' Exceptions go back to setTabProduct, which rethrows them to Load.
            Throw
        End Try
    End Function

End Class
