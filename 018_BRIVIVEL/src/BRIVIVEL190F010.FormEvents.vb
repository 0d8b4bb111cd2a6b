Imports TELREMEX
Imports TELREMEX.frmBase

' 修飾語検索: the form events and buttons the screen's pieces leave out (load, close back to the owner, search,
' add, confirm, close), written after the other search dialogs (130F010, 120F010) and the screen's own F-key procs.
Partial Public Class BRIVIVEL190F010

    ''' <summary>
    ''' Load prepares the two modifier lists and binds them to their grids. If any step throws, the
    ''' owner's cancel flag is set and the form closes.
    ''' </summary>
    Private Sub BRIVIVEL190F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        log(clsSysMst.logLevel.NRM, "BRIVIVEL190F010_Load", "修飾語検索画面＿初期表示 Start")
        Try
            cliCom = New clsCom()
            cliGridSort = New clsGridSort()
            cliGridStyle = New clsGridStyle()
            OwnerForm = CType(Me.Owner, frmBase)
            _MDFROneRec.Key = Me.Name

            ' 接頭語・接尾語の一覧（AddProc、矢印ボタン、UpdProc が列の順に読む）
            DataMTM_DISEASE_MDFR_HEAD = New DataTable
            ' Columns added without a type hold strings. AddProc reads stored rows by position, so
            ' MNG_NO must stay at index 3 and EXCLUSIVE_GRP_CD at index 4.
            For Each col As String In {"MDFR_CD", "MDFR_NM", "MNG_DIV", "MNG_NO", "EXCLUSIVE_GRP_CD", "CONNECT_POSITION_DIV", "SEQ_NO"}
                DataMTM_DISEASE_MDFR_HEAD.Columns.Add(col)
            Next
            ' Clone copies only the columns, so the tail list starts empty with the same layout as
            ' the head list.
            DataMTM_DISEASE_MDFR_TAIL = DataMTM_DISEASE_MDFR_HEAD.Clone
            ' With auto-generation off, each grid shows only its designed columns, not all seven
            ' table columns.
            dgv029BRIVIVEL190F010.AutoGenerateColumns = False
            dgv037BRIVIVEL190F010.AutoGenerateColumns = False
            dgv029BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_HEAD
            dgv037BRIVIVEL190F010.DataSource = DataMTM_DISEASE_MDFR_TAIL

            cliGridStyle.setGridHeight(dgv027BRIVIVEL190F010)
            rdo019BRIVIVEL190F010.Checked = True
            lik025BRIVIVEL190F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch
            ' The return value starts as cancel, so closing without confirming sends no record
            ' back to the owner.
            fret = Enum_FormReturn.CANSEL
            Shown_Flg = True
        Catch ex As Exception
            ErrorProc(ex, True)
            ' OwnerForm stays Nothing when the cast of Owner fails, hence the check before calling
            ' it.
            If OwnerForm IsNot Nothing Then OwnerForm.setCancelFlg(True)
            EndProc()
        End Try
    End Sub

    Private Sub BRIVIVEL190F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.NRM, "BRIVIVEL190F010_FormClosing", "修飾語検索画面＿終了処理 Start")
        Try
            Call setCloseFlg()
            ' Only a non-cancel return passes fret and the shared record to the owner's backForm.
            If fret = Enum_FormReturn.CANSEL Then
                OwnerForm.backForm(False)
            Else
                OwnerForm.backForm(False, fret, _MDFROneRec)
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn026BRIVIVEL190F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn026BRIVIVEL190F010.Click
        log(clsSysMst.logLevel.NRM, "btn026BRIVIVEL190F010_Click", "検索ボタンクリック Start")
        Try
            SearchProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn033BRIVIVEL190F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn033BRIVIVEL190F010.Click
        Try
            ' The add button goes through F3KeyProc, so it shares the selected-row check and wait
            ' cursor. Errors AddProc rethrows are shown here.
            F3KeyProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F010_Click", "確定ボタンクリック Start")
        Try
            ' Confirm calls UpdProc directly, like F7 but without the base F7 handling.
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")
        Try
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

End Class
