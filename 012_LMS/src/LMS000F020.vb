''' <summary>
''' 貸出管理のグループマスタ保守の共通画面（LMS020F020 管理物グループ、LMS080F020/LMS080F030 区分１/２グループ）。
''' 一覧（コード・名称・略称・表示順）を直接編集し、保存(F7)で対象テーブルの行を入れ替える。削除(F5)は選択行を一覧から外す。
''' 閉じると呼出し元の rcvData へ (画面名, Nothing) を返す。
''' </summary>
Public Class LMS000F020
    Inherits LMS000F010

    Private pTable As String                        '対象テーブル
    Private pPrefix As String                       '列名の頭（MNGITEM_GRP / DIV1_GRP / DIV2_GRP）
    ''' <summary>
    ''' When True, every read, delete and insert is limited to pMngItemCd through whereMng and the
    ''' extra MNGITEM_CD column.
    ''' </summary>
    Private pByMngItem As Boolean                   '管理物ごとのグループ（区分グループ）
    Public pMngItemCd As String = Nothing           '管理物コード（区分グループ：呼出し元 LMS080F010 の管理物）
    Public WithEvents dgvGrp As New DataGridView
    ''' <summary>
    ''' Owner captured at load. Closing sends the result to it and then clears it.
    ''' </summary>
    Private pFrm As TELREMEX.frmBase

    ''' <summary>
    ''' Derived screens pass the title, table, column prefix and per-item flag. Preview and print
    ''' are hidden and the save, delete and close buttons are moved left. The grid fills the space
    ''' between the top panel and the status strip with an 8-pixel margin and grows with the form.
    ''' </summary>
    Protected Sub New(ByVal title As String, ByVal table As String, ByVal prefix As String, ByVal byMngItem As Boolean)
        Me.Name = Me.GetType.Name
        Me.Title = title
        Me.Text = title
        pTable = table
        pPrefix = prefix
        pByMngItem = byMngItem
        Me.ClientSize = New Size(620, 400)
        pnl001LMS000F010.Width = Me.ClientSize.Width
        btn004LMS000F010.Visible = False
        btn005LMS000F010.Visible = False
        btn006LMS000F010.Location = New Point(270, 3)
        btn007LMS000F010.Location = New Point(385, 3)
        btn008LMS000F010.Location = New Point(500, 3)
        dgvGrp.SetBounds(8, pnl001LMS000F010.Height + 8, Me.ClientSize.Width - 16, Me.ClientSize.Height - pnl001LMS000F010.Height - sst001frmBase.Height - 16)
        dgvGrp.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        dgvGrp.Name = "dgv009" & Me.Name
        Me.Controls.Add(dgvGrp)
    End Sub

    Private Function whereMng() As String
        ' The same filter text serves the SELECT in the load handler and the DELETE in saveProc,
        ' so both of them set @MNGITEM_CD whenever pByMngItem is True.
        Return If(pByMngItem, " WHERE MNGITEM_CD=@MNGITEM_CD", "")
    End Function

    Private Sub LMS000F020_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Exit Sub
        log(TELREMEX.clsSysMst.logLevel.DBG, Me.Name & "_Load", "グループマスタ保守 初期表示 Start")
        Try
            pFrm = TryCast(Owner, TELREMEX.frmBase)
            ' A code already set by the caller wins. Otherwise it is read from the combo text of
            ' an LMS080F010 owner, and with any other owner it stays Nothing.
            If pByMngItem AndAlso pMngItemCd Is Nothing AndAlso TypeOf Owner Is LMS080F010 Then pMngItemCd = CType(Owner, LMS080F010).cmb002LMS080F010.Text
            Dim dtGrp As New DataTable
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Columns are aliased to CD, NM, RNM and DSPORDER so that the grid and saveProc
                ' use fixed names for every table. With prefix DIV1_GRP, the first column reads
                ' DIV1_GRP_CD AS CD.
                db.setSQLDa(String.Format("SELECT {0}_CD AS CD, {0}_NM AS NM, {0}_RNM AS RNM, DSPORDER FROM {1}{2} ORDER BY DSPORDER, {0}_CD", _
                                          pPrefix, pTable, whereMng()), False)
                If pByMngItem Then
                    db.setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@MNGITEM_CD", pMngItemCd)
                End If
                db.execQueryDa(dtGrp)
            End Using
            '一覧は表の写し（Mono の一覧は表に結ぶと新しい行へのクリックで空の行を確定する）
            Dim hdr() As String = {"コード", "名称", "略称", "表示順"}
            For i As Integer = 0 To hdr.Length - 1
                ' Each grid column takes its name from the result column and its header text from
                ' hdr. Both follow the order of the SELECT list.
                dgvGrp.Columns.Add(dtGrp.Columns(i).ColumnName, hdr(i))
            Next
            For Each dr As DataRow In dtGrp.Rows
                dgvGrp.Rows.Add(dr.ItemArray)
            Next
        Catch ex As Exception
            ErrorProc(ex, True)
            CancelProc()
        End Try
    End Sub

    Private Sub LMS000F020_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            setCloseFlg()
            ' The owner gets the screen name and no data. Finally clears pFrm so the result is not
            ' sent a second time from a later Closing.
            If pFrm IsNot Nothing Then pFrm.backForm(False, Enum_FormReturn.OK, New DictionaryEntry(Me.Name, Nothing))
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            pFrm = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 保存：入力チェック後、対象テーブルの行を一覧の内容で入れ替える（一つのトランザクション）。
    ''' </summary>
    Public Function saveProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "saveProc", "グループマスタ保存 Start")
        ' EndEdit commits the cell being typed in so that the checks and the insert see its value.
        dgvGrp.EndEdit()
        Dim cds As New List(Of String)
        For Each dr As DataGridViewRow In dgvGrp.Rows
            If dr.IsNewRow Then Continue For
            ' The code is trimmed before the blank and duplicate checks and again when it is
            ' written, so " 01" and "01" count as the same code.
            Dim cd As String = Convert.ToString(dr.Cells("CD").Value).Trim
            ' The first failing row stops the save with a message, and nothing is written to the
            ' table.
            If cd.Length = 0 Then
                showMsg("E0001", "コード")
                Return False
            ElseIf Convert.ToString(dr.Cells("NM").Value).Trim.Length = 0 Then
                showMsg("E0001", "名称")
                Return False
            ElseIf cds.Contains(cd) Then
                showMsg("E0008")
                Return False
            End If
            cds.Add(cd)
        Next
        Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            Try
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
                ' Delete and insert share one transaction, and the table ends up holding exactly
                ' the grid rows. A row removed by delRowProc therefore disappears from the table
                ' here.
                db.setSQL("DELETE FROM " & pTable & whereMng(), False)
                If pByMngItem Then
                    db.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", pMngItemCd)
                End If
                db.execNonQuery(False)
                ' {2} and {3} add the MNGITEM_CD column and parameter only for per-item groups.
                ' With prefix MNGITEM_GRP and no item, the column list starts at MNGITEM_GRP_CD.
                db.setSQL(String.Format("INSERT INTO {1} ({2}{0}_CD, {0}_NM, {0}_RNM, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT) " & _
                                        "VALUES ({3}@CD, @NM, @RNM, @DSPORDER, @LASTUPDUSER_CD, @LASTUPD_DT)", _
                                        pPrefix, pTable, If(pByMngItem, "MNGITEM_CD, ", ""), If(pByMngItem, "@MNGITEM_CD, ", "")), False)
                If pByMngItem Then db.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                db.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                For Each dr As DataGridViewRow In dgvGrp.Rows
                    If dr.IsNewRow Then Continue For
                    If pByMngItem Then db.setVal("@MNGITEM_CD", pMngItemCd)
                    db.setVal("@CD", Convert.ToString(dr.Cells("CD").Value).Trim)
                    ' Name and short name are stored untrimmed, unlike the code.
                    db.setVal("@NM", Convert.ToString(dr.Cells("NM").Value))
                    db.setVal("@RNM", Convert.ToString(dr.Cells("RNM").Value))
                    ' A display order that passes IsNumeric is converted with CInt, which rounds
                    ' "2.5" to 2. An empty or non-numeric one sends 0 with the last argument set
                    ' to True.
                    db.setVal("@DSPORDER", If(IsNumeric(dr.Cells("DSPORDER").Value), CInt(dr.Cells("DSPORDER").Value), 0), Not IsNumeric(dr.Cells("DSPORDER").Value))
                    db.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
                    db.setVal("@LASTUPD_DT", Date.Now)
                    db.execNonQuery(False)
                Next
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)
            Catch ex As Exception
                ' Rollback runs only if a transaction is still open, and the exception then goes
                ' on to the button handler. The completion message is shown only after a commit.
                If db.statTran() Then db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                Throw
            End Try
        End Using
        showMsg("I0004")
        Return True
    End Function

    '選択行を一覧から外す（保存で反映）
    Public Sub delRowProc()
        ' The uncommitted new row is skipped because DataGridView does not allow removing it. The
        ' table changes only when saveProc runs.
        If dgvGrp.CurrentRow IsNot Nothing AndAlso Not dgvGrp.CurrentRow.IsNewRow Then dgvGrp.Rows.Remove(dgvGrp.CurrentRow)
    End Sub

    Private Sub btn006LMS000F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn006LMS000F010.Click
        Try
            saveProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn007LMS000F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn007LMS000F010.Click
        Try
            delRowProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Public Overrides Function F7KeyProc() As Boolean
        MyBase.F7KeyProc()
        ' F7 and F5 click the buttons, so keys and buttons share one path and its error handling.
        btn006LMS000F010.PerformClick()
        Return True
    End Function

    Public Overrides Function F5KeyProc() As Boolean
        MyBase.F5KeyProc()
        btn007LMS000F010.PerformClick()
        Return True
    End Function
End Class
