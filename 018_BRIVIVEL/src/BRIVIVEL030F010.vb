''' <summary>
''' A staff lookup dialog: it fills the division and job-type filter combos from the database, runs
''' a filtered staff query into the grid, and writes the chosen staff code and name back into two
''' controls on the owner form. Load builds the helpers, binds the combos and registers the sort
''' rules. Shown then restores saved values and applies the document-mode and department presets.
''' Confirming, by button, F7, double-click or Enter on the grid, goes through UpdProc, which sets
''' fret to OK and closes the form. FormClosing then saves the values and reports fret, plus the
''' staff code, to the owner through backForm.
''' </summary>
Public Class BRIVIVEL030F010
    Inherits BRIVIVEL000F010

    Enum Enum_ExeMode
        eReference = 0  '参照モード
        eIns = 1        '入力モード
    End Enum

    '前回値セットコントロール名
    Private LastValueCtl() As String = {"chk001BRIVIVEL030F010", "chk003BRIVIVEL030F010", "chk005BRIVIVEL030F010", "cmb006BRIVIVEL030F010", _
                                        "chk008BRIVIVEL030F010", "cmb009BRIVIVEL030F010", "chk011BRIVIVEL030F010", "rdo017BRIVIVEL030F010", _
                                        "rdo018BRIVIVEL030F010"}

    ''' <summary>
    ''' Target for the staff code. With the string constructors _Ctl1 stays Nothing, so UpdProc and
    ''' setForcusCtl1 look the control up on the owner form by this name, searching child containers
    ''' too.
    ''' </summary>
    Private _CtlName1 As String
    Private _Ctl1 As System.Windows.Forms.Control = Nothing
    ''' <summary>
    ''' Target for the staff name, resolved the same way as _CtlName1.
    ''' </summary>
    Private _CtlName2 As String
    Private _Ctl2 As System.Windows.Forms.Control = Nothing
    ''' <summary>
    ''' Filled by getReturnStaff from the current grid row. UpdProc writes it to the first target,
    ''' and FormClosing passes it to the owner.
    ''' </summary>
    Private _StaffCode As String
    Private _StaffName As String
    ''' <summary>
    ''' When True, Shown checks chk008 and preselects the first job type whose FIXED_CD1 is "1".
    ''' </summary>
    Private _DocMode As Boolean = False
    ''' <summary>
    ''' When not empty, Shown selects the division row whose STAFFDIV_NM equals this text exactly.
    ''' </summary>
    Private _DeptNm As String = Nothing

    ''' <summary>
    ''' Stays CANSEL unless UpdProc completes. FormClosing uses it to choose which backForm overload
    ''' to call.
    ''' </summary>
    Private fret As TELREMEX.frmBase.Enum_FormReturn = TELREMEX.frmBase.Enum_FormReturn.CANSEL
    Private OwnerForm As TELREMEX.frmBase
    Private cliGridSort As clsGridSort
    Private cliGridStyle As clsGridStyle
    Private cliXTM_STAFFDIV As clsXTM_STAFFDIV
    Private cliXTM_STAFFOPK As clsXTM_STAFFOPK
    Private cliQUAVOTEC_LASTVALUE As TELREMEX.clsQUAVOTEC_LASTVALUE

    '起動モード
    Private _Mode As Enum_ExeMode

    Public Sub New(ByVal pCtlName1 As String, ByVal pCtlName2 As String, ByVal pMode As Enum_ExeMode, ByVal docmode As Boolean)
        InitializeComponent()
        _CtlName1 = pCtlName1
        _CtlName2 = pCtlName2
        _Mode = pMode
        _DocMode = docmode

    End Sub
    ''' <summary>
    ''' Both Control overloads read the Name of each argument, so neither may be Nothing. Because
    ''' both targets are set together, _Ctl2 is never Nothing when _Ctl1 is set, which UpdProc's
    ''' else branch relies on.
    ''' </summary>
    Public Sub New(ByVal pCtlName1 As Control, ByVal pCtlName2 As Control, ByVal pMode As Enum_ExeMode, ByVal docmode As Boolean)
        InitializeComponent()
        _CtlName1 = pCtlName1.Name
        _Ctl1 = pCtlName1
        _CtlName2 = pCtlName2.Name
        _Ctl2 = pCtlName2
        _Mode = pMode
        _DocMode = docmode

    End Sub
    Public Sub New(ByVal pCtlName1 As String, ByVal pCtlName2 As String, ByVal pMode As Enum_ExeMode, ByVal docmode As Boolean, ByVal deptnm As String)
        InitializeComponent()
        _CtlName1 = pCtlName1
        _CtlName2 = pCtlName2
        _Mode = pMode
        _DocMode = docmode
        _DeptNm = deptnm

    End Sub
    Public Sub New(ByVal pCtlName1 As Control, ByVal pCtlName2 As Control, ByVal pMode As Enum_ExeMode, ByVal docmode As Boolean, ByVal deptnm As String)
        InitializeComponent()
        _CtlName1 = pCtlName1.Name
        _Ctl1 = pCtlName1
        _CtlName2 = pCtlName2.Name
        _Ctl2 = pCtlName2
        _Mode = pMode
        _DocMode = docmode
        _DeptNm = deptnm

    End Sub


#Region "画面制御"
    Private Sub BRIVIVEL030F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
                                Handles MyBase.Load
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "職員検索画面＿初期表示 Start")

        Dim clsComboCom As clsComboCom = Nothing
        Dim dt As DataTable = Nothing

        Try
            cliGridSort = New clsGridSort()
            cliGridStyle = New clsGridStyle()
            cliXTM_STAFFDIV = New clsXTM_STAFFDIV()
            cliXTM_STAFFOPK = New clsXTM_STAFFOPK()
            ' Created here and released in FormClosing.
            cliQUAVOTEC_LASTVALUE = New TELREMEX.clsQUAVOTEC_LASTVALUE(CType(Me, System.Windows.Forms.Form))

            clsComboCom = New clsComboCom()
            ' The owner must be an TELREMEX.frmBase. The write-back, the cancel flag and backForm all
            ' go through it.
            OwnerForm = CType(Me.Owner, TELREMEX.frmBase)
            ' setGridHeight is applied to the grid before the combos and columns are set up.
            cliGridStyle.setGridHeight(dgv013BRIVIVEL030F010)

            ' コンボにアイテムセット
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' 部門
                cmb006BRIVIVEL030F010.DisplayMember = "STAFFDIV_CD"
                cmb006BRIVIVEL030F010.DisplayMemberEx = "STAFFDIV_NM"
                cmb006BRIVIVEL030F010.ValueMember = "STAFFDIV_CD"
                ' DisplayMember is the code column, so the combo's Text holds the division code.
                ' setSqlPara compares that Text against S.STAFFDIV_CD.
                cmb006BRIVIVEL030F010.DataSource = clsComboCom.getCombo(db, clsComboCom.Enum_ComboType.Enum_X_StaffDiv)
                cmb006BRIVIVEL030F010.setDropDownWidth()
                ' 職種
                cmb009BRIVIVEL030F010.DisplayMember = "STAFFOPK_CD"
                cmb009BRIVIVEL030F010.DisplayMemberEx = "STAFFOPK_NM"
                cmb009BRIVIVEL030F010.ValueMember = "STAFFOPK_CD"
                cmb009BRIVIVEL030F010.DataSource = clsComboCom.getCombo(db, clsComboCom.Enum_ComboType.Enum_X_StaffOpk)
                cmb009BRIVIVEL030F010.setDropDownWidth()
            End Using

            ' グリッド設定
            dgv013BRIVIVEL030F010.AutoGenerateColumns = False

            ' Must run after cliGridSort is created above, because it adds the sort rules to that
            ' object.
            setGridSortCriteria()

            ' The radio choice made here can still change, because Shown's LoadLastValue call
            ' lists both rdo017 and rdo018.
            If _Mode = Enum_ExeMode.eIns Then
                rdo018BRIVIVEL030F010.Checked = True
            Else
                rdo017BRIVIVEL030F010.Checked = True
            End If
        Catch ex As Exception
            ' A failure while loading marks the owner as cancelled and closes the dialog. The null
            ' test covers an error thrown before OwnerForm was assigned.
            ErrorProc(ex, True)
            If (OwnerForm IsNot Nothing) Then
                OwnerForm.setCancelFlg(True)
            End If
            MyBase.EndProc()
        Finally
            clsComboCom = Nothing
            dt = Nothing
        End Try

    End Sub
    Private Sub BRIVIVEL030F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles MyBase.Shown

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "職員検索画面＿画面表示 Start")

        Dim cliQUAVOTEC_LASTVALUE As TELREMEX.clsQUAVOTEC_LASTVALUE
        Dim hyouji As System.Collections.ArrayList = Nothing
        Dim i As Integer

        cliQUAVOTEC_LASTVALUE = Nothing

        Try
            cliQUAVOTEC_LASTVALUE = New TELREMEX.clsQUAVOTEC_LASTVALUE(CType(Me, System.Windows.Forms.Form))

            ' 前回値取得
            LoadLastValue(LastValueCtl, _CtlName1)

            ' ファーカス設定
            Const TABON As Boolean = True
            ' Focus goes to the first enabled control in the order: name, reading, division, job
            ' type. If none of them is enabled, focus is left where it is.
            If (TABON = txt002BRIVIVEL030F010.Enabled) Then
                txt002BRIVIVEL030F010.Focus()
            ElseIf (TABON = txt004BRIVIVEL030F010.Enabled) Then
                txt004BRIVIVEL030F010.Focus()
            ElseIf (TABON = cmb006BRIVIVEL030F010.Enabled) Then
                cmb006BRIVIVEL030F010.Focus()
            ElseIf (TABON = cmb009BRIVIVEL030F010.Enabled) Then
                cmb009BRIVIVEL030F010.Focus()
            End If

            If _DocMode = True Then
                chk008BRIVIVEL030F010.Checked = True

                ' Cleared first so the combo stays empty when no row has FIXED_CD1 = "1". The
                ' combo's DataTable must carry a FIXED_CD1 column; otherwise Item throws, and the
                ' Catch reports the error and closes the form.
                cmb009BRIVIVEL030F010.SelectedIndex = -1

                With CType(cmb009BRIVIVEL030F010.DataSource, DataTable)
                    For i = 0 To .Rows.Count - 1
                        If .Rows(i).Item("FIXED_CD1").ToString = CStr(1) Then
                            cmb009BRIVIVEL030F010.SelectedIndex = i
                            Exit For
                        End If
                    Next
                End With

            End If

            If Not String.IsNullOrEmpty(_DeptNm) Then

                '部門選択
                With CType(cmb006BRIVIVEL030F010.DataSource, DataTable)
                    ' Only the first matching row is selected. With no match, the selection is
                    ' left as it was.
                    For i = 0 To .Rows.Count - 1
                        If .Rows(i).Item("STAFFDIV_NM").ToString = _DeptNm Then
                            cmb006BRIVIVEL030F010.SelectedIndex = i
                            Exit For
                        End If
                    Next
                End With


            End If


        Catch ex As Exception
            ErrorProc(ex, True)
            MyBase.EndProc()
        End Try

    End Sub

    Private Sub BRIVIVEL030F010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) _
                                        Handles MyBase.FormClosing

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
        "職員検索画面＿終了処理 Start")

        Try
            ' フォーカス設定
            setForcusCtl1()

            ' 前回値保存
            SaveLastValue(LastValueCtl, _CtlName1)

            If dgv013BRIVIVEL030F010.DataSource IsNot Nothing Then
                CType(dgv013BRIVIVEL030F010.DataSource, DataTable).Dispose()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Try
                ' The inner Try swallows any backForm error, so the releases below always run.
                setCloseFlg()

                If fret = Enum_FormReturn.CANSEL Then
                    OwnerForm.backForm(False)
                Else
                    ' The owner receives the target control name as the key and the selected staff
                    ' code as the value.
                    OwnerForm.backForm(False, fret, New DictionaryEntry(_CtlName1, _StaffCode))
                End If

            Catch ex As Exception
            End Try

            dgv013BRIVIVEL030F010.DataSource = Nothing
            cliGridSort = Nothing
            cliGridStyle = Nothing
            cliXTM_STAFFDIV = Nothing
            cliXTM_STAFFOPK = Nothing
            cliQUAVOTEC_LASTVALUE = Nothing
        End Try

    End Sub

    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                     Handles btn004BRIVIVEL000F010.Click

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "確定ボタンクリック Start")

        Try
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                    Handles btn005BRIVIVEL000F010.Click

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "閉じるボタンクリック Start")

        Try
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    Private Sub btn012BRIVIVEL030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn012BRIVIVEL030F010.Click

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "検索ボタンクリック Start")

        Try
            SearchProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "ソート、ダブルクリック"
    Private Sub dgv013BRIVIVEL030F010_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv013BRIVIVEL030F010.ColumnHeaderMouseClick

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "職員一覧グリッド列ヘッダクリック（独自ソート） Start")

        Me.Cursor = Cursors.WaitCursor

        Try
            ' 0件なら終了
            If CType(sender, DataGridView).Rows.Count <= 0 Then
                Exit Sub
            End If

            ' 独自ソートしない場合は終了
            If CType(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then
                Exit Sub
            End If

            cliGridSort.SortRow(CType(sender, DataGridView), _
                                CType(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, _
                                e.ColumnIndex)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub dgv013BRIVIVEL030F010_CellDoubleClick(ByVal sender As System.Object, _
                                      ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                      Handles dgv013BRIVIVEL030F010.CellDoubleClick

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "職員一覧グリッドダブルクリック Start")

        Try

            ' A double-click on the header row gives RowIndex -1 and is ignored.
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            UpdProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "データ取得"
    ''' <summary>
    ''' Each filter has a paired _CHK parameter. A filter applies only when its _CHK value is
    ''' non-NULL; otherwise the "IS NULL OR" test lets every row through. The LEFT JOINs keep staff
    ''' who have no matching division or job type, with empty names for those columns. Rows are
    ''' ordered by display order, then staff code.
    ''' </summary>
    Public Function getStaff() As DataTable

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "職員一覧データ取得（職員検索画面DataGridView用） Start")

        Dim dt As DataTable = Nothing

        Try

            dt = New DataTable

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                db.setSQLDa("" _
                 & "SELECT S.STAFF_CD, S.STAFF_NM, S.STAFF_KNM, " _
                 & " S.STAFFDIV_CD, D.STAFFDIV_RNM, D.DSPORDER DSPORDER_DIV, " _
                 & " S.STAFFOPK_CD, O.STAFFOPK_RNM, O.DSPORDER DSPORDER_OPK, " _
                 & " S.DSPORDER DSPORDER_STAFF " _
                 & "FROM ((XTM_STAFF S LEFT JOIN XTM_STAFFDIV D ON S.STAFFDIV_CD=D.STAFFDIV_CD ) " _
                 & "LEFT JOIN XTM_STAFFOPK O ON S.STAFFOPK_CD=O.STAFFOPK_CD ) " _
                 & "WHERE " _
                 & "( @STAFF_NM_CHK IS NULL OR S.STAFF_NM LIKE @STAFF_NM ) AND " _
                 & "( @STAFF_KNM_CHK IS NULL OR S.STAFF_KNM LIKE @STAFF_KNM ) AND " _
                 & "( @STAFFDIV_CD_CHK IS NULL OR S.STAFFDIV_CD=@STAFFDIV_CD ) AND " _
                 & "( @STAFFOPK_CD_CHK IS NULL OR S.STAFFOPK_CD=@STAFFOPK_CD ) AND " _
                 & "( @NONDSP_FLG IS NULL OR S.NONDSP_FLG=@NONDSP_FLG ) " _
                 & "ORDER BY S.DSPORDER, S.STAFF_CD" _
                 , False)

                setSqlPara(db)

                ' Fills dt. The Using block disposes the connection even when the query throws,
                ' and the exception is passed up to SearchProc's caller.
                db.execQueryDa(dt)
            End Using

        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function
    ''' <summary>
    ''' Each query parameter is declared as NVarChar first, then given its value. The third argument
    ''' of setValDa is True when the text is empty or the check box is clear, which lines up with
    ''' the IS NULL tests in getStaff.
    ''' </summary>
    Private Sub setSqlPara(ByVal db As TELREMEX.clsDB)

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "SQLパラメータをセットする Start")

        Try
            ' ADO用のパラメータをセット
            db.setParamDa("@STAFF_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@STAFF_NM_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@STAFF_KNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@STAFF_KNM_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@STAFFDIV_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@STAFFDIV_CD_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@STAFFOPK_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@STAFFOPK_CD_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@NONDSP_FLG", clsDB.Enum_dbType.dbNVarChar)

            ' The appended % makes this a prefix match. For example, typing "Tan" and checking
            ' chk001 gives @STAFF_NM = "Tan%", which matches names that start with "Tan".
            db.setValDa("@STAFF_NM", txt002BRIVIVEL030F010.Text & "%", String.IsNullOrEmpty(txt002BRIVIVEL030F010.Text))
            db.setValDa("@STAFF_NM_CHK", IIf(chk001BRIVIVEL030F010.Checked, TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn, ""), Not chk001BRIVIVEL030F010.Checked)
            db.setValDa("@STAFF_KNM", txt004BRIVIVEL030F010.Text & "%", String.IsNullOrEmpty(txt004BRIVIVEL030F010.Text))
            db.setValDa("@STAFF_KNM_CHK", IIf(chk003BRIVIVEL030F010.Checked, TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn, ""), Not chk003BRIVIVEL030F010.Checked)
            db.setValDa("@STAFFDIV_CD", cmb006BRIVIVEL030F010.Text, String.IsNullOrEmpty(cmb006BRIVIVEL030F010.Text))
            db.setValDa("@STAFFDIV_CD_CHK", IIf(chk005BRIVIVEL030F010.Checked, TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn, ""), Not chk005BRIVIVEL030F010.Checked)
            db.setValDa("@STAFFOPK_CD", cmb009BRIVIVEL030F010.Text, String.IsNullOrEmpty(cmb009BRIVIVEL030F010.Text))
            db.setValDa("@STAFFOPK_CD_CHK", IIf(chk008BRIVIVEL030F010.Checked, TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn, ""), Not chk008BRIVIVEL030F010.Checked)
            ' This call has no third argument. It sends "0" when rdo018 is checked and an empty
            ' string otherwise.
            db.setValDa("@NONDSP_FLG", IIf(rdo018BRIVIVEL030F010.Checked, CStr(0), ""))

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "選択処理"
    Private Sub UpdProc()

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "確定処理 Start")

        Try

            ' 確定前チェック
            If Not ValidateChildren() Then
                Exit Sub
            End If

            ' PG固有のチェック後、チェックOKならグリッドの行がフォーカスされているか判定する
            If dgv013BRIVIVEL030F010.CurrentCell Is Nothing OrElse dgv013BRIVIVEL030F010.CurrentCell.ColumnIndex < 0 OrElse _
                dgv013BRIVIVEL030F010.CurrentCell.RowIndex < 0 Then
                showMsg("E0005")
                Exit Sub
            End If

            getReturnStaff()

            ' With the string constructors, the targets are looked up on the owner form each time,
            ' and only the first control found with each name is updated.
            If _Ctl1 Is Nothing Then
                Dim frmCtl1() As Control
                frmCtl1 = OwnerForm.Controls.Find(_CtlName1, True)

                If frmCtl1.Length > 0 Then
                    ' A BT_MultiComboBox gets FirstValue and SelectedValue as well as Text. Other
                    ' controls get Text only.
                    If TypeOf frmCtl1(0) Is TELREMEX.BT_MultiComboBox Then
                        CType(frmCtl1(0), TELREMEX.BT_MultiComboBox).FirstValue = _StaffCode
                        CType(frmCtl1(0), TELREMEX.BT_MultiComboBox).SelectedValue = _StaffCode
                    End If
                    frmCtl1(0).Text = _StaffCode
                End If

                Dim frmCtl2() As Control
                frmCtl2 = OwnerForm.Controls.Find(_CtlName2, True)

                If frmCtl2.Length > 0 Then
                    If TypeOf frmCtl2(0) Is TELREMEX.BT_MultiComboBox Then
                        CType(frmCtl2(0), TELREMEX.BT_MultiComboBox).FirstValue = _StaffName
                        CType(frmCtl2(0), TELREMEX.BT_MultiComboBox).SelectedValue = _StaffName
                    End If

                    frmCtl2(0).Text = _StaffName
                End If
            Else
                _Ctl1.Text = _StaffCode
                If TypeOf _Ctl1 Is TELREMEX.BT_MultiComboBox Then
                    CType(_Ctl1, TELREMEX.BT_MultiComboBox).FirstValue = _StaffCode
                    CType(_Ctl1, TELREMEX.BT_MultiComboBox).SelectedValue = _StaffCode
                End If

                If TypeOf _Ctl2 Is TELREMEX.BT_MultiComboBox Then
                    CType(_Ctl2, TELREMEX.BT_MultiComboBox).FirstValue = _StaffName
                    CType(_Ctl2, TELREMEX.BT_MultiComboBox).SelectedValue = _StaffName
                End If

                _Ctl2.Text = _StaffName

            End If

            ' Must be set before EndProc so that FormClosing sees OK and passes the code to the
            ' owner.
            fret = Enum_FormReturn.OK

            ' フォーム終了
            EndProc()

        Catch ex As Exception
            Throw
        End Try

    End Sub
    Private Sub SearchProc()

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "職員検索処理 Start")

        Try
            If Not ValidateChildren() Then
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor
            ' Cleared before the query, so a failed search does not leave the previous count
            ' showing.
            lbl014BRIVIVEL030F010.Text = Nothing

            dgv013BRIVIVEL030F010.DataSource = getStaff()

            ' Shows the row count with thousands separators; for example 1234 rows display as
            ' "1,234".
            lbl014BRIVIVEL030F010.Text = CType(dgv013BRIVIVEL030F010.DataSource, DataTable).Rows.Count.ToString("#,##0")

            ' 0件
            If CType(dgv013BRIVIVEL030F010.DataSource, DataTable).Rows.Count = 0 Then
                showMsg("I0001")
            End If

            ' The grid takes focus and its first cell becomes current. This lets Enter confirm the
            ' top row straight away, through EnterProc.
            dgv013BRIVIVEL030F010.Select()

            If dgv013BRIVIVEL030F010.Rows.Count > 0 Then
                dgv013BRIVIVEL030F010.CurrentCell = dgv013BRIVIVEL030F010.Rows(0).Cells(0)
            End If
        Catch ex As Exception
            Throw

        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub
#End Region

#Region "リターン値"
    Private Sub getReturnStaff()

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "職員コード・職員名取得 Start")

        Dim col As DataGridViewColumn

        Try

            ' Without a valid current cell the fields keep their previous values.
            If dgv013BRIVIVEL030F010.CurrentCell Is Nothing OrElse dgv013BRIVIVEL030F010.CurrentCell.ColumnIndex < 0 OrElse _
                dgv013BRIVIVEL030F010.CurrentCell.RowIndex < 0 Then
                Exit Sub
            End If

            ' The code and name are found by column DataPropertyName rather than by position. If
            ' either column is missing from the grid, the matching field is left unchanged.
            For Each col In dgv013BRIVIVEL030F010.Columns

                If col.DataPropertyName = "STAFF_CD" Then
                    _StaffCode = CType(dgv013BRIVIVEL030F010.Rows(dgv013BRIVIVEL030F010.CurrentRow.Index).Cells(col.Index).Value, String)
                End If
                If col.DataPropertyName = "STAFF_NM" Then
                    _StaffName = CType(dgv013BRIVIVEL030F010.Rows(dgv013BRIVIVEL030F010.CurrentRow.Index).Cells(col.Index).Value, String)
                End If

            Next col

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "その他の処理"
    ''' <summary>
    ''' Each key is a column's DataPropertyName, mapped to an ordered list of sort fields. Every
    ''' list ends with STAFF_CD, so rows that tie on the earlier fields still come out in a fixed
    ''' order.
    ''' </summary>
    Private Sub setGridSortCriteria()

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "独自ソート条件作成 Start")
        Dim aryList As System.Collections.ArrayList

        Try

            ' STAFF_CD用
            aryList = New System.Collections.ArrayList
            aryList.Add(New DictionaryEntry("STAFF_CD", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("STAFF_CD", aryList)

            ' STAFF_NM用
            aryList = New System.Collections.ArrayList
            aryList.Add(New DictionaryEntry("STAFF_NM", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("STAFF_CD", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("STAFF_NM", aryList)

            ' STAFF_KNM用
            aryList = New System.Collections.ArrayList
            aryList.Add(New DictionaryEntry("STAFF_KNM", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("STAFF_CD", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("STAFF_KNM", aryList)

            ' STAFFDIV_RNM用
            aryList = New System.Collections.ArrayList
            ' The division column sorts by division display order, then division code, then staff
            ' display order and code, not by the short name shown in the column.
            aryList.Add(New DictionaryEntry("DSPORDER_DIV", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("STAFFDIV_CD", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("DSPORDER_STAFF", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("STAFF_CD", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("STAFFDIV_RNM", aryList)

            ' STAFFOPK_RNM用
            aryList = New System.Collections.ArrayList
            ' The job-type column uses the same scheme as the division column, with the job-type
            ' fields.
            aryList.Add(New DictionaryEntry("DSPORDER_OPK", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("STAFFOPK_CD", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("DSPORDER_STAFF", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("STAFF_CD", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("STAFFOPK_RNM", aryList)

            ' DSPORDER_STAFF用
            aryList = New System.Collections.ArrayList
            aryList.Add(New DictionaryEntry("DSPORDER_STAFF", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("STAFF_CD", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("DSPORDER_STAFF", aryList)

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Called from FormClosing to put focus back on the code target. When constructed by name, it
    ''' uses the first control on the owner form with that name.
    ''' </summary>
    Private Sub setForcusCtl1()

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "職員選択コンボフォーカス設定 Start")
        Dim frmCtl() As Control

        Try

            If _Ctl1 Is Nothing Then
                frmCtl = OwnerForm.Controls.Find(_CtlName1, True)

                If frmCtl.Length > 0 Then
                    frmCtl(0).Select()
                End If
            Else
                _Ctl1.Select()
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "base画面ロジックをオーバーライド"

    ''' <summary>
    ''' The base handling runs first, then the same confirm path as the button. It returns True even
    ''' when UpdProc exits early without confirming.
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "Ｆ７キー押下による確定 Start")

        Try
            MyBase.F7KeyProc()
            UpdProc()

        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function
    Public Overrides Function F12KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "Ｆ１２キー押下による終了 Start")

        Try
            MyBase.F12KeyProc()
            EndProc()

        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function
    Public Overrides Function F11KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "Ｆ１１キー押下による検索 Start")

        Try
            MyBase.F11KeyProc()
            SearchProc()

        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Enter confirms only when the grid is the active control and has a valid current cell. In
    ''' every other case the base Enter handling is returned.
    ''' </summary>
    Public Overrides Function EnterProc() As Boolean

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "ＥＮＴＥＲキーによる職員確定 Start")

        Try

            If Me.ActiveControl.Name = dgv013BRIVIVEL030F010.Name Then

                If dgv013BRIVIVEL030F010.CurrentCell Is Nothing OrElse dgv013BRIVIVEL030F010.CurrentCell.ColumnIndex < 0 OrElse _
                    dgv013BRIVIVEL030F010.CurrentCell.RowIndex < 0 Then
                    Return MyBase.EnterProc
                End If

                UpdProc()
                Return True

            Else
                Return MyBase.EnterProc
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

End Class
