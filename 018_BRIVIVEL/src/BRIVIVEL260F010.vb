' Lets the user add, change and delete one patient's per-department visit records (department,
' first visit, second-to-last visit and last visit dates) in a DataTable owned by the calling
' BRIVIVEL000F030 form. On load, the grid is bound to that table and the department combo is
' filled. Choosing a row by double-click or Enter, or leaving the combo, copies that row's dates
' into the date inputs. Confirm (button or F7) checks the inputs and then updates the row whose
' department matches the combo or adds a new one. Delete (button or F5) removes the matching row
' after a prompt, and F11 reloads the grid from the database by patient number. On closing, the
' owner's backForm receives either a cancel or OK together with the combo text.
Imports TELREMEX

''' <summary>科別受診情報の入力・削除を行う画面</summary>
Partial Public Class BRIVIVEL260F010
    Inherits BRIVIVEL000F010

#Region "コンストラクタ定義"
    ''' <summary>
    ''' Keeps the owner control name, which keys the saved last values, the patient number used by
    ''' the query and the grid rows, and the execution mode that decides read-only display in Load.
    ''' </summary>
    Public Sub New(ByVal OwnerCtl As String, ByVal PatientCd As String, ByVal eprdmode As BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me._OwnerCtl = OwnerCtl
        Me._strPATIENT_NO = PatientCd
        Me._Prd = eprdmode

        ' An empty or Nothing patient number selects NORMAL, the only mode in which Shown restores
        ' and FormClosing saves the last values of LastValueCtl. Any non-empty number selects
        ' INPUT_SEARCH.
        If String.IsNullOrEmpty(PatientCd) Then
            Me.SearchMode = Enum_Mode.NORMAL
        ElseIf Not String.IsNullOrEmpty(PatientCd) Then
            Me.SearchMode = Enum_Mode.INPUT_SEARCH
        Else
            Me.SearchMode = Enum_Mode.NAME_SEARCH
        End If


    End Sub
#End Region

#Region "メンバー変数宣言"
    ''' <summary>
    ''' Screen-transition modes. The constructor chooses one and it is read in Shown and
    ''' FormClosing.
    ''' </summary>
    Private Enum Enum_Mode As Integer
        NORMAL = 1
        INPUT_SEARCH = 2
        NAME_SEARCH = 3
    End Enum

#End Region

#Region "親フォームコントロール呼出用宣言"
    ' 親フォーム選択行コントロール
    Private LastValueCtl As String() = New String() {"chk001BRIVIVEL100F010", _
                                                     "chk003BRIVIVEL100F010", _
                                                     "chk005BRIVIVEL100F010", _
                                                     "cmb006BRIVIVEL260F010"}
#End Region

#Region "定数定義"
    Private Const WILDCARDCHAR As String = "%"
#End Region

#Region "XTM"
    '患者NO
    Private _strPATIENT_NO As String = Nothing


#End Region

#Region "引数宣言"
    ''' <summary>
    ''' Starts as Ins and is replaced by the constructor argument. Ref makes Load lock the inputs
    ''' and hide the confirm and delete buttons.
    ''' </summary>
    Private _Prd As BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode = BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Ins
    ''' <summary>
    ''' Handed to the owner when the form closes with OK. Its key is the form name and its value is
    ''' the combo text at closing time.
    ''' </summary>
    Private _MedAgencyOneRec As DictionaryEntry
    Private _OwnerCtl As String = Nothing
    Protected _exemode As Integer = 0
#End Region

#Region "変数宣言"

    '戻り値
    Private fret As frmBase.Enum_FormReturn = frmBase.Enum_FormReturn.CANSEL

    '親フォーム
    Private OwnerForm As BRIVIVEL000F030

    'DataGridViewソートクラス
    Private cliGridSort As clsGridSort

    'DataGridView設定クラス
    Private cliGridStyle As clsGridStyle

    '画面実行時の引数
    Private SearchMode As Enum_Mode

    ' コンボボックスクラス
    Private cliCombo As clsComboCom

    ''' <summary>フォームが開かれているか</summary>
    Private Shown_Flg As Boolean = False

    ''' <summary>
    ''' The combo text last handled by the Validated handler. It starts as Nothing, so the first
    ''' validation with any text reloads the dates from the grid.
    ''' </summary>
    Private Dept_cd As String


    ''' <summary>
    ''' Set by UpdProc just before ValidateChildren. The combo's Validated handler then clears it
    ''' and returns early, so the dates the user typed are not overwritten by the grid row's dates
    ''' in the middle of a confirm.
    ''' </summary>
    Private b_through As Boolean = False

#End Region

#Region "フォーム共通処理宣言"

    ''' <summary>
    ''' This instance fills the department combo in Load. The separate cliCombo field is created in
    ''' Load and released on close.
    ''' </summary>
    Protected cliComboCom As New clsComboCom

#End Region

#Region "フォーム初期処理"
    ''' <summary>フォーム初期処理(Form_Loadイベント)</summary>
    ''' <param name="sender">呼び元Object</param>
    ''' <param name="e">イベント発生時の情報</param>
    ''' <remarks>
    ''' フォーム表示時に行う初期化処理について記述します。
    ''' </remarks>
    Private Sub BRIVIVEL260F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Creates the helper instances and takes the owner form from Owner. Because of that cast,
        ' the form must be shown with a BRIVIVEL000F030 as its owner, or the cast fails and the
        ' catch closes the form.
        log(clsSysMst.logLevel.DBG, "BRIVIVEL260F010_Load", "科別受診情報画面＿初期表示 Start")

        Try
            'グリッドソートクラスインスタンス化
            Me.cliGridSort = New clsGridSort
            'グリッド設定クラスインスタンス化
            Me.cliGridStyle = New clsGridStyle
            'コンボボックスクラスインスタンス化
            Me.cliCombo = New clsComboCom
            ' オーナーフォームの設定
            Me.OwnerForm = CType(Me.Owner, BRIVIVEL000F030)

            ' The connection is opened only to load the department list and is disposed when the
            ' Using block ends.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The department list comes from clsComboCom with the Enum_M_Dept_Dsp combo type.
                Me.cmb006BRIVIVEL260F010.DataSource = Me.cliComboCom.getCombo(db, clsComboCom.Enum_ComboType.Enum_M_Dept_Dsp)
                'コンボの幅をスクリーンの2/4
                cmb006BRIVIVEL260F010.setDropDownWidth()
            End Using
            ' 検索結果グリッドのデータソース設定
            Me.cliGridStyle.setGridHeight(Me.dgv020BRIVIVEL260F010)
            ' With auto-generation off, the grid shows only its designed columns. The code
            ' elsewhere reads cells 1, 3, 4 and 5 by position, so the column order matters.
            Me.dgv020BRIVIVEL260F010.AutoGenerateColumns = False

            ' The grid is bound directly to the calling screen's table, so confirms and deletes here
            ' change the same rows that screen reads.
            Me.dgv020BRIVIVEL260F010.DataSource = OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng


            ' Reference mode adds a prefix to the title, locks the combo and the three date
            ' inputs, and hides the confirm and delete buttons.
            If Me._Prd = BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Ref Then
                Me.Text = "【参照】" + Me.Text
                ' 参照モードの場合、下記項目以外fix
                Me.cmb006BRIVIVEL260F010.CanInput = False
                Me.dte017BRIVIVEL260F010.CanInput = False
                Me.dte018BRIVIVEL260F010.CanInput = False
                Me.dte019BRIVIVEL260F010.CanInput = False
                '確定(F7)、
                Me.btn004BRIVIVEL000F010.Visible = False
                '削除（F5)、
                Me.btn001BRIVIVEL260F010.Visible = False

            End If


        Catch expErr As Exception
            ' A load failure is shown, the owner is allowed to cancel, and the form is closed.
            ' Shown_Flg is still False at that point, so FormClosing takes its not-shown branch.
            ErrorProc(expErr, True)
            'フォームを閉じる事が許可される
            OwnerForm.setCancelFlg(True)
            EndProc()

        End Try
    End Sub
#End Region

#Region "フォーム初期表示処理"
    ''' <summary>フォーム表示時(Form_Showイベント)</summary>
    ''' <param name="sender">呼び元Object</param>
    ''' <param name="e">イベント発生時の情報</param>
    ''' <remarks>
    ''' フォーム表示時に呼ばれる処理です。
    ''' </remarks>
    Private Sub BRIVIVEL260F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Runs after Load. It restores last values when needed, focuses the combo and marks the
        ' form as shown.
        log(clsSysMst.logLevel.DBG, "BRIVIVEL260F010_Shown", "科別受診情報画面＿初期値表示 Start")
        Try
            'グリッドにも表示がほしので
            Me._strPATIENT_NO = Me._strPATIENT_NO

            '画面遷移モードに応じて初期表示処理を行う
            Select Case Me.SearchMode
                ' Only NORMAL mode restores the saved values of the controls in LastValueCtl,
                ' keyed by the owner control name.
                Case Enum_Mode.NORMAL       '通常遷移
                    LoadLastValue(Me.LastValueCtl, Me._OwnerCtl)
                Case Enum_Mode.INPUT_SEARCH '入力検索遷移
                Case Enum_Mode.NAME_SEARCH  '選択遷移
            End Select

            ' Focus goes to the combo only when it is enabled. The CanInput setting from reference
            ' mode is a separate property from Enabled.
            If True = Me.cmb006BRIVIVEL260F010.Enabled Then
                Me.cmb006BRIVIVEL260F010.Focus()
            Else
            End If

            ' From here on, FormClosing saves last values and reports the result to the owner.
            ' Before this, closing takes the simpler cancel branch.
            Shown_Flg = True

        Catch expErr As Exception
            ErrorProc(expErr, True)
            EndProc()
        End Try
    End Sub
#End Region

#Region "フォームクロージング時の処理"
    ''' <summary>フォームクロージング時の処理(Form_FormClosing)</summary>
    ''' <param name="sender">発生元Object</param>
    ''' <param name="e">発生したイベント関連の情報</param>
    ''' <remarks>
    ''' アプリケーション終了時の終了処理を行います。
    ''' </remarks>
    Private Sub BRIVIVEL260F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
            Handles Me.FormClosing
        ' Closing runs in two stages. First the last values are saved (NORMAL mode only), then the
        ' result is reported to the owner. Any error is collected in expErr and shown once in
        ' Finally.
        log(clsSysMst.logLevel.DBG, "BRIVIVEL260F010_FormClosing", "科別受診情報画面＿終了処理 Start")

        ' Holds the first error so that Finally can show it with ErrorProc whichever path caused
        ' it.
        Dim expErr As Exception = Nothing
        Try
            'フォームの表示中に行う処理、表示中でない場合は表示していないので以降処理をする必要なし
            If Me.Shown_Flg Then


                Try
                    ' Last values are saved only in NORMAL mode, matching the restore done in
                    ' Shown.
                    If SearchMode = Enum_Mode.NORMAL Then
                        SaveLastValue(LastValueCtl, Me._OwnerCtl)
                    End If
                Catch ex As Exception
                    expErr = ex
                End Try

                'この時にエラーなどが出ていたら、表示処理を行わない
                If Not expErr Is Nothing Then
                    ' If saving the last values fails, the close is cancelled and the form stays
                    ' open. Exit Sub still runs Finally, which shows the error.
                    e.Cancel = True
                    Exit Sub
                End If

                Try
                    ' fret stays CANSEL unless UpdProc got past ValidateChildren, so any confirm
                    ' that passed validation makes the close report OK.
                    If fret = frmBase.Enum_FormReturn.CANSEL Then
                        ' 親フォームに対する応答(キャンセル時)
                        OwnerForm.backForm(False)
                    Else
                        '返り値をセットする
                        _MedAgencyOneRec.Key = "BRIVIVEL260F010"
                        ' After a confirm that got through the checks, UpdProc has cleared the
                        ' combo. The value handed back is therefore whatever has been entered in
                        ' the combo since then.
                        _MedAgencyOneRec.Value = cmb006BRIVIVEL260F010.Text
                        OwnerForm.backForm(False, fret, _MedAgencyOneRec)
                    End If


                    'フォームを閉じていい
                    setCloseFlg()
                Catch ex As Exception
                    ' A failure while reporting to the owner cancels the close and is rethrown to
                    ' the outer catch, which records it for Finally.
                    e.Cancel = True
                    Throw
                End Try

            Else
                'フォームを閉じていい
                setCloseFlg()
                'フォームを閉じる事が許可される
                OwnerForm.setCancelFlg(True)
                ' 親フォームに対する応答(キャンセル時)
                OwnerForm.backForm(False)
            End If

            ' Detaches the grid from the owner's table so the closed form no longer holds the
            ' binding.
            dgv020BRIVIVEL260F010.DataSource = Nothing

        Catch ex As Exception
            expErr = ex
        Finally
            If Not expErr Is Nothing Then
                '終了時のエラーは無視
                ErrorProc(expErr, True)
            End If
            expErr = Nothing
            ' The helper instances are released only when the close actually goes ahead. A
            ' cancelled close keeps them for continued use.
            If e.Cancel = False Then
                cliGridSort = Nothing
                cliGridStyle = Nothing
                cliCombo = Nothing

            End If
        End Try
    End Sub
#End Region

#Region "「確定」ボタン押下時の処理"
    ''' <summary>「確定」ボタン押下時の処理(btn004BRIVIVEL000F010_Clickイベント)</summary>
    ''' <param name="sender">発生元Object</param>
    ''' <param name="e">発生したイベント関連の情報</param>
    ''' <remarks>
    ''' ボタンがクリックされた時に、確定処理を行います。
    ''' </remarks>
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        ' Runs the same confirm path as F7. Any error is shown here instead of being passed to the
        ' caller.
        log(clsSysMst.logLevel.DBG, "btn004BRIVIVEL000F010_Click", "確定ボタンクリック Start")
        Try
            UpdProc()
        Catch expErr As Exception
            ErrorProc(expErr, True)
        End Try
    End Sub
#End Region

    ''' <summary>「閉じる」ボタン押下時の処理(btn005BRIVIVEL000F010_Clickイベント)</summary>
    ''' <param name="sender">発生元Object</param>
    ''' <param name="e">発生したイベント関連の情報</param>
    ''' <remarks>
    ''' ボタンがクリックされた時に、フォームを閉じるための処理を行います。
    ''' </remarks>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        ' Closes through EndProc. Without AutoValidate being disabled as in F12KeyProc, form
        ' validation still applies.
        log(clsSysMst.logLevel.DBG, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")


        Try

            EndProc()

        Catch expErr As Exception
            ErrorProc(expErr, True)
        End Try
    End Sub

#Region "DataGridViewカラムヘッダーマウスクリック"
    ''' <summary>DataGridView列ヘッダクリック</summary>
    ''' <param name="sender">呼び元Object</param>
    ''' <param name="e">イベント発生時の情報</param>
    ''' <remarks>
    ''' 列ヘッダがクリックされた時に、行を並び替えます。
    ''' </remarks>
    Private Sub dgv011BRIVIVEL100F010_ColumnHeaderMouseClick(ByVal sender As Object, _
                                                        ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) _
                                                        Handles dgv020BRIVIVEL260F010.ColumnHeaderMouseClick
        ' Custom sorting on a column header click. Nothing happens when the grid is empty.
        log(clsSysMst.logLevel.DBG, "dgv011BRIVIVEL100F010_ColumnHeaderMouseClick", "科別受診情報一覧グリッド列ヘッダクリック（独自ソート） Start")

        Try

            'データが取得されていない場合、処理を行わない
            If CType(sender, DataGridView).Rows.Count <= 0 Then
                Exit Sub
            End If
            'ソートモードがプログラムでない場合は処理を行わない(プログラムだけ押下時処理を行う)
            If CType(sender, DataGridView).Columns.Item(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then
                ' Columns set to Automatic or NotSortable are left to the grid itself. Only
                ' Programmatic columns are sorted by cliGridSort, using the column's
                ' DataPropertyName and index.
                Exit Sub
            End If

            'ソート処理
            cliGridSort.SortRow(CType(sender, DataGridView), CType(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, e.ColumnIndex)

        Catch expErr As Exception
            ErrorProc(expErr, True)
        End Try

    End Sub
#End Region

#Region "各種グリッドダブルクリック時の処理"


#Region "検索結果グリッドダブルクリック時の処理"
    ''' <summary>検索結果グリッドダブルクリック時の処理(dgv020BRIVIVEL260F010_DoubleClickイベント)</summary>
    ''' <param name="sender">発生元Object</param>
    ''' <param name="e">発生したイベント関連の情報</param>
    ''' <remarks>
    ''' 検索結果グリッドがダブルクリックされた時に、選択行の内容を入力欄に表示します。
    ''' </remarks>
    Private Sub dgv020BRIVIVEL260F010_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv020BRIVIVEL260F010.DoubleClick
        log(clsSysMst.logLevel.DBG, "dgv020BRIVIVEL260F010_DoubleClick", "検索結果グリッドダブルクリック Start")
        Try
            ' Copies the current grid row into the input fields.
            SelGrid_Disp()

        Catch expErr As Exception
            ErrorProc(expErr, True)
        End Try

    End Sub
#End Region

#End Region

#Region "データ取得"


    ''' <summary>
    ''' Returns every record for the current patient, newest last visit first and then by department
    ''' code. The department name is looked up from MTM_DEPT. Columns 0 to 5 come out as patient
    ''' number, department code, department name and the three dates, the same positions UpdProc
    ''' writes.
    ''' </summary>
    Private Function getSUBJECT_CONSULTATION_LIST() As DataTable
        log(clsSysMst.logLevel.DBG, "getSUBJECT_CONSULTATION_LIST", _
            "科別受診情報一覧データ取得 Start")

        Dim dt As DataTable
        Try
            dt = New DataTable
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa("SELECT " & _
                           " PATIENT_NO," & _
                           " DEPT_CD," & _
                           " (SELECT DEPT_NM FROM MTM_DEPT WHERE DEPT_CD = XTM_SUBJECT_CONSULTATION.DEPT_CD) AS DEPT_NM," & _
                           " FIRSTHSPVST_DT," & _
                           " SECOND_LASTHSPVST_DT," & _
                           " FINALHSPVST_DT," & _
                           " LASTUPDUSER_CD," & _
                           " LASTUPD_DT" & _
                           " FROM XTM_SUBJECT_CONSULTATION" & _
                           " WHERE PATIENT_NO = @PATIENT_NO" & _
                           " ORDER BY FINALHSPVST_DT DESC, DEPT_CD ASC", False)

                ' The parameter must be declared before setValDa can give it a value.
                db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

                db.setValDa("@PATIENT_NO", Me._strPATIENT_NO)


                ' Fills the new table. A failure is rethrown to the caller, which shows it.
                db.execQueryDa(dt)

            End Using

        Catch expErr As Exception
            Throw

        End Try
        Return dt
    End Function


    ''' <summary>
    ''' Declares four NVarChar parameter pairs, each a value and its _CHK companion, on the given
    ''' connection. It sets no values; a caller has to supply them with setValDa, as
    ''' getSUBJECT_CONSULTATION_LIST does for its own parameter.
    ''' </summary>
    Private Sub setSqlPara(ByVal db As clsDB)
        log(clsSysMst.logLevel.DBG, "setSqlPara", "SQLパラメータをセットする Start")

        Try
            db.setParamDa("@MED_AGENCY_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MED_AGENCY_NM_CHK", clsDB.Enum_dbType.dbNVarChar)

            db.setParamDa("@TELNUMBER", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@TELNUMBER_CHK", clsDB.Enum_dbType.dbNVarChar)

            db.setParamDa("@MED_AGENCY_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MED_AGENCY_GRP_CD_CHK", clsDB.Enum_dbType.dbNVarChar)


            db.setParamDa("@MED_AGENCY_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MED_AGENCY_CD_CHK", clsDB.Enum_dbType.dbNVarChar)

        Catch expErr As Exception
            Throw

        End Try
    End Sub
#End Region

#Region "確定処理"
    ''' <summary>
    ''' 確定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()
        ' Confirms the input. It validates the form, runs the required-field and date-order
        ' checks, then updates or adds a row in the owner's table, commits the table and clears
        ' the inputs.
        log(clsSysMst.logLevel.DBG, "UpdProc", "確定処理 Start")

        Try
            Dim iRow As Integer

            ' Must be set before ValidateChildren so the combo's Validated handler skips reloading
            ' the dates from the grid.
            b_through = True

            ' Once validation passes, the return value becomes OK even if the checks below add
            ' errors. Closing then hands the combo text back to the owner.
            If Me.ValidateChildren = True Then
                'クリックされたのは確定
                Me.fret = frmBase.Enum_FormReturn.OK

                ' A department is required.
                If String.IsNullOrEmpty(cmb006BRIVIVEL260F010.Text) Then
                    Me.addErrList("E0001", "cmb006BRIVIVEL260F010", cmb006BRIVIVEL260F010.Text, Nothing)
                End If
                ' The last visit date is required, so all the order checks below compare against
                ' it.
                If dte019BRIVIVEL260F010.Text Is Nothing Then
                    Me.addErrList("E0001", "dte019BRIVIVEL260F010", dte019BRIVIVEL260F010.Text, Nothing)
                End If

                '内容チェック
                '（初回来院日 ≦ 前々回来院日 ≦ 最終来院日）期間整合チェックを行うこと。
                If Not dte017BRIVIVEL260F010.Text Is Nothing And dte017BRIVIVEL260F010.DateValue > dte019BRIVIVEL260F010.DateValue Then
                    ' For example, a first visit later than the last visit adds E0029 against the
                    ' last-date field.
                    Me.addErrList("E0029", "dte019BRIVIVEL260F010", "日付整合性", New String() {"日付", "初回来院日＜最終来院日", Nothing})
                End If

                If Not dte018BRIVIVEL260F010.Text Is Nothing And dte018BRIVIVEL260F010.DateValue > dte019BRIVIVEL260F010.DateValue Then
                    ' A second-to-last visit later than the last visit is reported here.
                    Me.addErrList("E0029", "dte019BRIVIVEL260F010", "日付整合性", New String() {"日付", "前々回来院日＜最終来院日", Nothing})
                End If

                ' When both earlier dates are given, the whole chain first ≤ second-to-last ≤ last
                ' is checked. An out-of-order second-to-last date therefore adds this entry as
                ' well as the one above.
                If Not dte017BRIVIVEL260F010.Text Is Nothing And Not dte018BRIVIVEL260F010.Text Is Nothing Then
                    If dte017BRIVIVEL260F010.DateValue > dte018BRIVIVEL260F010.DateValue Or _
                       dte018BRIVIVEL260F010.DateValue > dte019BRIVIVEL260F010.DateValue Then
                        Me.addErrList("E0029", "dte019BRIVIVEL260F010", "日付整合性", New String() {"日付", "初回来院日＜前々回来院日＜最終来院日", Nothing})
                    End If
                End If

                '内容チェック
                If Me.getErrCount > 0 Then
                    ' Moves to the erroneous fields. fret is already OK, and nothing is written to
                    ' the table.
                    Me.nextErrForm()
                Else
                    ' The grid row found here is mapped to its row in the table the grid shows,
                    ' and the shared list refers to that table, as in the delete process.
                    iRow = getGridCount()
                    OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng = dgv020BRIVIVEL260F010.DataSource

                    '更新
                    If iRow >= 0 Then
                        ' Sorting can make grid and table order differ. For example, after a sort,
                        ' grid row 0 may be table row 2, so the index is converted before any cell
                        ' is written.
                        iRow = CType(dgv020BRIVIVEL260F010.DataSource, DataTable).Rows.IndexOf(CType(dgv020BRIVIVEL260F010.Rows.Item(iRow).DataBoundItem, DataRowView).Row)
                        ' Positions 0 to 5 receive the patient number, the combo's selected value,
                        ' the text of lbl011BRIVIVEL260F010 and the three dates. The same order is
                        ' used for a new row in the Add branch.
                        OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng.Rows.Item(iRow).Item(0) = _strPATIENT_NO
                        OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng.Rows.Item(iRow).Item(1) = cmb006BRIVIVEL260F010.SelectedValue
                        OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng.Rows.Item(iRow).Item(2) = lbl011BRIVIVEL260F010.Text
                        OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng.Rows.Item(iRow).Item(3) = dte017BRIVIVEL260F010.DateValue
                        OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng.Rows.Item(iRow).Item(4) = dte018BRIVIVEL260F010.DateValue
                        OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng.Rows.Item(iRow).Item(5) = dte019BRIVIVEL260F010.DateValue

                    Else
                        '追加
                        OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng.Rows.Add(New Object() {_strPATIENT_NO, _
                                                                              cmb006BRIVIVEL260F010.SelectedValue, _
                                                                              lbl011BRIVIVEL260F010.Text, _
                                                                              dte017BRIVIVEL260F010.DateValue, _
                                                                              dte018BRIVIVEL260F010.DateValue, _
                                                                              dte019BRIVIVEL260F010.DateValue})

                    End If

                    '変更を確定する
                    OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng.AcceptChanges()

                    ' Clearing the inputs after a save lets the next department be entered from
                    ' scratch. Dept_cd keeps its old value.
                    cmb006BRIVIVEL260F010.Text = Nothing
                    dte017BRIVIVEL260F010.DateValue = Nothing
                    dte018BRIVIVEL260F010.DateValue = Nothing
                    dte019BRIVIVEL260F010.DateValue = Nothing

                End If
            End If

            ' Resets the flag for the case where the combo raised no Validated event during
            ' ValidateChildren.
            b_through = False
        Catch expErr As Exception
            Throw

        End Try

    End Sub
#End Region

#Region "検索処理"
    ''' <summary>
    ''' 検索処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchProc()
        ' Reached only through F11. It validates the form and replaces the grid's data with a
        ' fresh query.
        log(clsSysMst.logLevel.DBG, "SearchProc", "科別受診情報検索処理 Start")

        Try
            If Me.ValidateChildren = True Then
                Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                ' After this, the grid shows its own new table instead of the owner's. The owner's
                ' reference is pointed back at the grid's table only when a confirm or delete
                ' succeeds.
                Me.dgv020BRIVIVEL260F010.DataSource = getSUBJECT_CONSULTATION_LIST()

                If CType(dgv020BRIVIVEL260F010.DataSource, DataTable).Rows.Count = 0 Then
                    ' An empty result shows E0010 but leaves the empty table bound.
                    showMsg("E0010")
                End If
            End If

        Catch expErr As Exception
            Throw
        Finally
            ' Restores the cursor whether or not the query failed.
            Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        End Try

    End Sub
#End Region

#Region "グリッドダブルクリック時の検索結果表示処理"
    ''' <summary>検索結果選択処理</summary>
    ''' <remarks>
    ''' カレントセルの行の内容を入力項目にセットする
    ''' </remarks>
    Private Sub SelGrid_Disp()
        ' Shared by double-click and Enter on the grid.
        log(clsSysMst.logLevel.DBG, "SelGrid_Disp", "グリット選択表示 Start")
        Try
            ' Nothing is copied when the grid has no current row.
            If dgv020BRIVIVEL260F010.CurrentRow Is Nothing OrElse dgv020BRIVIVEL260F010.CurrentRow.Index < 0 Then
                Exit Sub
            End If

            ' With a current row but no selected row, the inputs are cleared instead of filled.
            If dgv020BRIVIVEL260F010.SelectedRows Is Nothing OrElse dgv020BRIVIVEL260F010.SelectedRows.Count = 0 Then
                cmb006BRIVIVEL260F010.Text = Nothing
                dte017BRIVIVEL260F010.DateValue = Nothing
                dte018BRIVIVEL260F010.DateValue = Nothing
                dte019BRIVIVEL260F010.DateValue = Nothing
            Else
                ' Cell 1 is the department text the combo shows. It is the same cell getGridCount
                ' and the Validated handler compare against.
                If Not dgv020BRIVIVEL260F010.Rows.Item(dgv020BRIVIVEL260F010.CurrentRow.Index).Cells.Item(1).Value Is Nothing Then
                    cmb006BRIVIVEL260F010.Text = dgv020BRIVIVEL260F010.Rows.Item(dgv020BRIVIVEL260F010.CurrentRow.Index).Cells.Item(1).Value.ToString
                End If

                ' A DBNull date cell clears its input. Otherwise the value is passed as text.
                If IsDBNull(dgv020BRIVIVEL260F010.Rows.Item(dgv020BRIVIVEL260F010.CurrentRow.Index).Cells.Item(3).Value) Then
                    dte017BRIVIVEL260F010.DateValue = Nothing
                Else
                    dte017BRIVIVEL260F010.DateValue = dgv020BRIVIVEL260F010.Rows.Item(dgv020BRIVIVEL260F010.CurrentRow.Index).Cells.Item(3).Value.ToString
                End If

                If IsDBNull(dgv020BRIVIVEL260F010.Rows.Item(dgv020BRIVIVEL260F010.CurrentRow.Index).Cells.Item(4).Value) Then
                    dte018BRIVIVEL260F010.DateValue = Nothing
                Else
                    dte018BRIVIVEL260F010.DateValue = dgv020BRIVIVEL260F010.Rows.Item(dgv020BRIVIVEL260F010.CurrentRow.Index).Cells.Item(4).Value.ToString
                End If

                If IsDBNull(dgv020BRIVIVEL260F010.Rows.Item(dgv020BRIVIVEL260F010.CurrentRow.Index).Cells.Item(5).Value) Then
                    dte019BRIVIVEL260F010.DateValue = Nothing
                Else
                    dte019BRIVIVEL260F010.DateValue = dgv020BRIVIVEL260F010.Rows.Item(dgv020BRIVIVEL260F010.CurrentRow.Index).Cells.Item(5).Value.ToString
                End If

            End If
            'フォーカスセット
            dte017BRIVIVEL260F010.Select()

        Catch expErr As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "ファンクション"

#Region "F7 確定ボタン"

    ''' <summary>
    ''' F7キー押下時処理
    ''' </summary>
    ''' <returns>処理結果(常にTrue)</returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        ' The base handling runs first, then the confirm.
        log(clsSysMst.logLevel.DBG, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            '処理の前にprarent処理を行う
            MyBase.F7KeyProc()

            '確定処理
            UpdProc()

        Catch expErr As Exception
            Throw
        End Try

        Return True

    End Function
#End Region

#Region "F12 終了"
    ''' <summary>
    ''' F12キー押下時処理
    ''' </summary>
    ''' <returns>処理結果(常にTrue)</returns>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        ' Validation on focus change is turned off before EndProc, so an invalid input cannot
        ' block closing with F12.
        log(clsSysMst.logLevel.DBG, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try
            '処理の前にprarent処理を行う
            MyBase.F12KeyProc()

            'auto_validateでのチェックを行わない
            Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable

            'データを閉じる
            EndProc()

        Catch expErr As Exception
            Throw
        End Try

        Return True

    End Function
#End Region

#Region "F11 検索"

    ''' <summary>
    ''' F11キー押下時処理
    ''' </summary>
    ''' <returns>処理結果(常にTrue)</returns>
    ''' <remarks></remarks>
    Public Overrides Function F11KeyProc() As Boolean
        ' The base handling runs first, then the database search.
        log(clsSysMst.logLevel.DBG, "F11KeyProc", "Ｆ１１キー押下 Start")

        Try
            '処理の前にprarent処理を行う
            MyBase.F11KeyProc()

            '検索処理
            SearchProc()

        Catch expErr As Exception
            Throw
        End Try

        Return True

    End Function

#End Region

#Region "Enter処理（グリッドのカレントセル移動)"

    ''' <summary>
    ''' Enter処理
    ''' </summary>
    ''' <returns>処理結果</returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean

        ' Enter on a grid cell in a valid row copies that row into the inputs and returns True
        ' without the base handling. Every other case falls through to the base EnterProc.
        log(clsSysMst.logLevel.DBG, "EnterProc", "ＥＮＴＥＲキー押下 Start")

        Try

            ' The active control is compared by name to the grid's name.
            If Me.ActiveControl.Name = dgv020BRIVIVEL260F010.Name Then
                If dgv020BRIVIVEL260F010.CurrentCell Is Nothing OrElse dgv020BRIVIVEL260F010.CurrentCell.ColumnIndex < 0 Then
                    Return MyBase.EnterProc()
                ElseIf dgv020BRIVIVEL260F010.CurrentCell.RowIndex >= 0 Then

                Else
                    Return MyBase.EnterProc()
                End If

                SelGrid_Disp()


            Else
                Return MyBase.EnterProc()

            End If

            Return True

        Catch expErr As Exception
            Throw
        End Try

    End Function

#End Region

#Region "F5　削除"
    ''' <summary>
    ''' F5キー押下時処理
    ''' </summary>
    ''' <returns>処理別終了True</returns>
    ''' <remarks></remarks>
    Public Overrides Function F5KeyProc() As Boolean
        ' The base handling runs first, then the delete. The result of DelProc is not used.
        log(clsSysMst.logLevel.DBG, "F5KeyProc", "Ｆ５キー押下 Start")

        Try
            '処理の前にprarent処理を行う
            MyBase.F5KeyProc()


            DelProc()

        Catch expErr As Exception
            Throw
        End Try

        Return True

    End Function


#Region "科別受診情報削除処理"
    ''' <summary>
    ''' 科別受診情報削除処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function DelProc() As Boolean
        ' Deletes the grid row whose department matches the combo text after the user confirms. It
        ' has no Return statement, so it yields the default False.
        log(clsSysMst.logLevel.DBG, "DelProc", "科別受診情報削除処理 Start")

        Try
            Dim iRow As Integer

            ' The row index is found by department text, not by the selected row.
            iRow = getGridCount()

            If iRow >= 0 Then
                ' The prompt's default button is the second one, so pressing Enter does not
                ' delete.
                If Me.confMsg("Q0005", System.Windows.Forms.MessageBoxDefaultButton.Button2, New String() {"削除", Nothing}) = MsgBoxResult.Yes Then

                    '該当する行を削除
                    dgv020BRIVIVEL260F010.Rows.RemoveAt(iRow)

                    ' Removing the bound grid row marks the table row as deleted. AcceptChanges on
                    ' the owner's table, now pointed at the grid's table, then removes it for
                    ' good.
                    OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng = dgv020BRIVIVEL260F010.DataSource
                    'データを受信上から削除
                    OwnerForm.arXTM_SUBJECT_CONSULTATION_Mng.AcceptChanges()

                    cmb006BRIVIVEL260F010.Text = Nothing
                    dte017BRIVIVEL260F010.DateValue = Nothing
                    dte018BRIVIVEL260F010.DateValue = Nothing
                    dte019BRIVIVEL260F010.DateValue = Nothing


                End If


            Else
                ' No row matched. In VB, comparing a String with Nothing is also true for an empty
                ' string. So I0001 appears when both the department and the last date have text,
                ' and E0005 appears when either is empty.
                If Not (Me.cmb006BRIVIVEL260F010.Text = Nothing OrElse Me.dte019BRIVIVEL260F010.Text = Nothing) Then
                    showMsg("I0001")
                Else
                    showMsg("E0005")
                End If

            End If
            ' Focus goes back to the combo whatever the outcome.
            cmb006BRIVIVEL260F010.Select()
        Catch expErr As Exception
            Throw

        End Try

    End Function


    ''' <summary>
    ''' Returns the grid index of the last row whose cell 1 equals the combo text, or -1 when none
    ''' does or the grid is empty.
    ''' </summary>
    Private Function getGridCount() As Integer
        log(clsSysMst.logLevel.DBG, "getGridCount", "グリッドの選択レコード取得 Start")

        Try
            Dim iRet As Integer = -1
            Dim iRow As Integer
            Dim strDateCompare As String

            For iRow = 0 To dgv020BRIVIVEL260F010.RowCount - 1
                strDateCompare = CStr(dgv020BRIVIVEL260F010.Rows.Item(iRow).Cells(1).Value)

                ' The comparison ignores case, kana type and width, so half-width and full-width
                ' forms of the same text count as equal. Every row is checked, so a later match
                ' replaces an earlier one.
                If Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(cmb006BRIVIVEL260F010.Text, strDateCompare, _
                                                        Globalization.CompareOptions.IgnoreCase Or Globalization.CompareOptions.IgnoreKanaType Or Globalization.CompareOptions.IgnoreWidth) = 0 Then
                    iRet = iRow
                End If
            Next

            Return iRet

        Catch expErr As Exception
            Throw

        End Try

    End Function
#End Region

#End Region

#End Region

#Region "ボタン"

#Region "btn001BRIVIVEL260F010_Click"
    ''' <summary>
    ''' Follows the same path as F5: the base F5 handling, then DelProc.
    ''' </summary>
    Private Sub btn001BRIVIVEL260F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn001BRIVIVEL260F010.Click
        log(clsSysMst.logLevel.DBG, "btn001BRIVIVEL260F010_Click", "削除ボタンクリック Start")

        Try
            MyBase.F5KeyProc()


            DelProc()

        Catch expErr As Exception
            Throw
        End Try
    End Sub
#End Region

#End Region

    '管理コンボ選択
    Private Sub cmb006BRIVIVEL260F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb006BRIVIVEL260F010.Validated
        ' When the combo text differs from the last handled value, this clears the three dates and
        ' fills them from the grid row with the same department.
        log(clsSysMst.logLevel.DBG, "cmb006BRIVIVEL260F010_Validated", "管理物コンボ選択 Start")
        Try
            Dim intI As Integer

            ' Set by UpdProc, so this validation, raised by ValidateChildren during a confirm, is
            ' skipped once.
            If b_through = True Then
                b_through = False
                Exit Sub
            End If
            ' Unchanged text leaves the dates the user may have edited alone.
            If Dept_cd <> cmb006BRIVIVEL260F010.Text Then

                dte017BRIVIVEL260F010.DateValue = Nothing
                dte018BRIVIVEL260F010.DateValue = Nothing
                dte019BRIVIVEL260F010.DateValue = Nothing

                For intI = 0 To dgv020BRIVIVEL260F010.RowCount - 1

                    ' This is a plain = comparison, not the culture-insensitive one in
                    ' getGridCount. Each matching row is selected and its dates copied, so the
                    ' last match wins.
                    If cmb006BRIVIVEL260F010.Text = dgv020BRIVIVEL260F010.Rows.Item(intI).Cells(1).Value.ToString Then

                        dgv020BRIVIVEL260F010.Rows.Item(intI).Selected = True
                        dte017BRIVIVEL260F010.DateValue = dgv020BRIVIVEL260F010.Rows.Item(intI).Cells(3).Value.ToString
                        dte018BRIVIVEL260F010.DateValue = dgv020BRIVIVEL260F010.Rows.Item(intI).Cells(4).Value.ToString
                        dte019BRIVIVEL260F010.DateValue = dgv020BRIVIVEL260F010.Rows.Item(intI).Cells(5).Value.ToString
                    End If
                Next intI

                ' Remembers the handled text so the next validation with the same text skips the
                ' reload.
                Dept_cd = cmb006BRIVIVEL260F010.Text
            End If

        Catch expErr As Exception
            ' エラーポップアップ表示処理
            ErrorProc(expErr, True)
        End Try
    End Sub
End Class
