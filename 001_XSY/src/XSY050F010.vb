Imports TELREMEX

''' <summary>
''' 動作環境設定：XTM_ENV の設定値をグループ（GRP_CD）ごとのタブで一覧し、設定値（SET_VAL）を更新する。
''' 一覧は使用許諾のある製品（clsXTM_PRODUCT.getLicense）と共通（PRD_CD=0）の設定。印刷は XSY050R010。
''' </summary>
Public Class XSY050F010
    Inherits XSY000F010

    ''' <summary>一覧から外す設定（なし：NOT IN の並びを空にしないための、使われていない設定コード）</summary>
    Private arNonDspCd As New ArrayList From {"00000"}
    ''' <summary>
    ''' Set to True only when setStartStatus fails at load, so FormClosing does not call
    ''' delStartStatus for a start status this form never got.
    ''' </summary>
    Private pbExclusive As Boolean = False
    ''' <summary>
    ''' Holds one grid per group tab, in GRP_CD order from 1; setScreen rebuilds it, and ExecUpdProc
    ''' and ExecPrintProc read it, so it must match the tab pages.
    ''' </summary>
    Private dgvList As New List(Of DataGridView)

    Private Sub XSY050F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームロード START")
        Try
            If Not (setStartStatus(False)) Then
                setCloseFlg()
                pbExclusive = True
                EndProc()
                Exit Sub
            End If
            setScreen()
        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc()
        End Try
    End Sub

    Private Sub XSY050F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not pbExclusive Then delStartStatus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>グループごとにタブとグリッドを作り、sqlXSY050F010.sqlSelList で設定を読む</summary>
    Private Sub setScreen()
        Dim grpMax As Integer
        ' Each licensed product number becomes its own SQL parameter @PRD_NO<n> in the IN list
        ' built below.
        Dim alLicense As ArrayList = New BRIVIVEL.clsXTM_PRODUCT().getLicense()
        btn004XSY000F010.Focus() ' Mono reads the selected tab of the emptied tab control when the focus is in it (back below)
        ' Tabs and the grid list are cleared together, so an update after a reload never walks
        ' grids left from the earlier build.
        tab005XSY050F010.TabPages.Clear()
        dgvList.Clear()
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            Dim dtMax As New DataTable
            db.setSQLDa("SELECT ISNULL(MAX(GRP_CD),0) AS GRP_MAX FROM XTM_ENV", False)
            db.execQueryDa(dtMax)
            ' ISNULL makes an empty XTM_ENV give 0, so the group loop runs no times and no tabs
            ' are made; every number from 1 to the maximum gets a tab, even one with no rows.
            grpMax = CInt(dtMax.Rows(0)(0))
            ' @PRD_NO0 always comes first and is bound to 0 for the common settings; licences
            ' {1,3} give "@PRD_NO0,@PRD_NO1,@PRD_NO3".
            Dim pSQL As String = "@PRD_NO0"
            For Each pItem As Integer In alLicense
                pSQL += ",@PRD_NO" & pItem
            Next
            ' One placeholder per excluded code; the single entry "00000" gives
            ' "@OPERATING_SET_CD0".
            Dim pJoken As String = String.Join(",", Enumerable.Range(0, arNonDspCd.Count).Select(Function(i) "@OPERATING_SET_CD" & i))
            For grp As Integer = 1 To grpMax
                Dim dt As New DataTable
                ' The placeholders are put back into the SQL text and every parameter is bound
                ' again for each group; only the @GRP_CD value differs between passes.
                db.setSQLDa(sqlXSY050F010.sqlSelList.Replace(sqlXSY050F010.strJouken, pSQL).Replace(sqlXSY050F010.strJouken2, pJoken), False)
                db.setParamDa(sqlXSY050F010.prmPRD_NM, clsDB.Enum_dbType.dbNVarChar)
                db.setValDa(sqlXSY050F010.prmPRD_NM, "共通")
                db.setParamDa(sqlXSY050F010.prmGRP_CD, clsDB.Enum_dbType.dbInt)
                db.setValDa(sqlXSY050F010.prmGRP_CD, grp)
                db.setParamDa("@PRD_NO0", clsDB.Enum_dbType.dbInt)
                db.setValDa("@PRD_NO0", 0, False)
                For Each pItem As Integer In alLicense
                    db.setParamDa("@PRD_NO" & pItem, clsDB.Enum_dbType.dbInt)
                    db.setValDa("@PRD_NO" & pItem, pItem, False)
                Next
                For i As Integer = 0 To arNonDspCd.Count - 1
                    db.setParamDa("@OPERATING_SET_CD" & i, clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@OPERATING_SET_CD" & i, arNonDspCd(i))
                Next
                db.execQueryDa(dt)
                ' The grid name carries the group number, e.g. group 2 gives dgv002XSY050F010;
                ' AutoGenerateColumns is False, so only the five columns below are shown, although
                ' the table also carries OPERATING_SET_CD.
                Dim dgv As New DataGridView With {.Name = String.Format("dgv{0:000}XSY050F010", grp), .Dock = DockStyle.Fill, .AutoGenerateColumns = False,
                                                  .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False}
                For Each c As String() In {({sqlXSY050F010.itmPRD_NM, "製品"}), ({sqlXSY050F010.itmGRP2_NM, "分類"}), ({sqlXSY050F010.itmSET_NM, "設定項目"}),
                                           ({sqlXSY050F010.itmSET_VAL, "設定値"}), ({sqlXSY050F010.itmEXPLANATION, "説明"})}
                    ' Only the SET_VAL column can be edited; the others stay read-only, so they
                    ' never change a row's state.
                    dgv.Columns.Add(New DataGridViewTextBoxColumn With {.Name = c(0), .DataPropertyName = c(0), .HeaderText = c(1),
                                                                        .ReadOnly = c(0) <> sqlXSY050F010.itmSET_VAL, .Width = 150})
                Next
                Dim tp As New TabPage("設定" & grp)
                tp.Controls.Add(dgv)
                tab005XSY050F010.TabPages.Add(tp)
                dgv.DataSource = dt
                dgvList.Add(dgv)
            Next
        End Using
        tab005XSY050F010.Focus()
    End Sub

    ''' <summary>変更した設定値を XTM_ENV に書く（sqlXSY050F010.sqlUpdEnv）</summary>
    Private Sub ExecUpdProc()
        ' Failed validation stops here, before any grid edit is committed or the user is asked.
        If Not ValidateChildren() Then Exit Sub
        For Each dgv In dgvList
            dgv.EndEdit()
            dgv.BindingContext(dgv.DataSource).EndCurrentEdit() ' EndEdit leaves the row's DataRowView in edit (RowState Unchanged)
        Next
        ' Saying no leaves the edits in the grids, unsaved; they are written on the next confirmed
        ' update or lost on reload.
        If confMsg("Q0001", {"動作環境設定を更新します。", Nothing}) <> MsgBoxResult.Yes Then Exit Sub
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            With db
                .ctlTran(clsDB.Enum_TranMode.Begin, False)
                Try
                    .setSQL(sqlXSY050F010.sqlUpdEnv, False)
                    .setParam(sqlXSY050F010.prmSET_VAL, clsDB.Enum_dbType.dbNVarChar)
                    .setParam(sqlXSY050F010.prmLASTUPDUSER_CD, clsDB.Enum_dbType.dbNVarChar)
                    .setParam(sqlXSY050F010.prmLASTUPD_DT, clsDB.Enum_dbType.dbDateTime)
                    .setParam(sqlXSY050F010.prmOPERATING_SET_CD, clsDB.Enum_dbType.dbNVarChar)
                    For Each dgv In dgvList
                        For Each dr As DataRow In CType(dgv.DataSource, DataTable).Rows
                            ' Rows that were not edited since the last load are skipped, so each
                            ' execution writes one edited setting.
                            If dr.RowState <> DataRowState.Modified Then Continue For
                            ' ToString turns a DBNull value into an empty string.
                            .setVal(sqlXSY050F010.prmSET_VAL, dr(sqlXSY050F010.itmSET_VAL).ToString())
                            .setVal(sqlXSY050F010.prmLASTUPDUSER_CD, _userID)
                            .setVal(sqlXSY050F010.prmLASTUPD_DT, Now)
                            ' The key comes from the bound DataTable's OPERATING_SET_CD column,
                            ' which is not shown in the grid.
                            .setVal(sqlXSY050F010.prmOPERATING_SET_CD, dr(sqlXSY050F010.itmOPERATING_SET_CD).ToString())
                            .execNonQuery(False)
                        Next
                    Next
                    ' Commit runs only while the transaction is still open.
                    If .statTran() Then .ctlTran(clsDB.Enum_TranMode.Commit, False)
                Catch ex As Exception
                    If .statTran() Then .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    ' Rethrowing skips the reload and the success message; the caller's ErrorProc
                    ' reports the failure.
                    Throw
                End Try
            End With
        End Using
        ' Reloading rebuilds the tables with fresh row states, so the same edits are not sent
        ' again on the next update.
        setScreen()
        showMsg("I0006", {"動作環境設定の更新", Nothing})
    End Sub

    ''' <summary>動作環境設定一覧の印刷（XSY050R010）</summary>
    Private Sub ExecPrintProc()
        Using rpt As New XSY050R010(Me, arNonDspCd)
            ' The report takes the current grids, the excluded codes and the tab control, so it
            ' prints what is on screen, including edits not yet saved.
            rpt.exePrint(dgvList.ToArray(), True, tab005XSY050F010)
        End Using
    End Sub

    Private Sub btn002XSY050F010_Click(sender As Object, e As System.EventArgs) Handles btn002XSY050F010.Click
        Try
            ExecUpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn003XSY050F010_Click(sender As Object, e As System.EventArgs) Handles btn003XSY050F010.Click
        Try
            ExecPrintProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn004XSY000F010_Click(sender As Object, e As System.EventArgs) Handles btn004XSY000F010.Click
        Try
            MyBase.EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Public Overrides Function F7KeyProc() As Boolean
        ' F7, F9 and F12 run the same work as the update, print and close buttons, without those
        ' handlers' own error catch.
        ExecUpdProc()
        Return MyBase.F7KeyProc
    End Function

    Public Overrides Function F9KeyProc() As Boolean
        ExecPrintProc()
        Return MyBase.F9KeyProc
    End Function

    Public Overrides Function F12KeyProc() As Boolean
        MyBase.EndProc()
        Return MyBase.F12KeyProc
    End Function

End Class
