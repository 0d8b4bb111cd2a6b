''' <summary>
''' RALMEVO030F010 の残り: 連携種別、連携開始、ファイルダイアログ、活性制御、明細一括作成の一覧。
''' Written from the screen's own members and their callers (Load, Shown, the click handlers,
''' clsThread.runProcThreadL) after the shape of RALMEVO010F010.
''' </summary>
Partial Public Class RALMEVO030F010

#Region "定数定義"
    '連携積み込み種別(貸出管理)
    Public Enum Enum_RENKEI_SYORI As Integer
        ''' <summary>
        ''' Load adds the entries in the order eBASIC_PATIENT, eMNGITEM, eLENDINFO, eBASIC_FROM,
        ''' eBASIC_HSP, and runProc follows that list order, so these numeric values never decide
        ''' the processing order.
        ''' </summary>
        eBASIC_PATIENT = 0      '患者基本情報
        eMNGITEM = 1            '管理物明細情報
        eLENDINFO = 2           '貸出予約情報
        eBASIC_FROM = 3         '患者基本情報から管理物を一括作成
        eBASIC_HSP = 4          '患者入退院歴から管理物を一括作成
    End Enum
#End Region

    ''' <summary>
    ''' 連携ファイル名の初期値: 動作環境設定の値、無ければ連携フォルダのファイル
    ''' </summary>
    Private Function getDefaultFileName(ByVal envKey As datEnv.Enum_ENV, ByVal fileName As String) As String
        ' An environment value that is Nothing or empty falls back to cliCom.setRenkeiPath, so
        ' cliCom must already be assigned; Load creates it before building any entry.
        Dim strPath As String = clsSysMst.ctlEnvData.getEnv(envKey)
        If String.IsNullOrEmpty(strPath) Then
            strPath = cliCom.setRenkeiPath(fileName)
        End If
        Return strPath
    End Function

    ''' <summary>
    ''' ファイルダイアログ設定
    ''' </summary>
    Private Sub setCsvFilePath(ByVal txtBox As TextBox)
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "ファイルダイアログ Start")
        ' The CSV filter type is passed ahead of the all-files type; the order of this array is
        ' the order handed to setFileDialog.
        Me.cliCom.setFileDialog(Me, txtBox, New BRIVIVEL.clsCom.Enum_FileDialogType() _
             {BRIVIVEL.clsCom.Enum_FileDialogType.eCSV, _
              BRIVIVEL.clsCom.Enum_FileDialogType.eALL})
    End Sub

    ''' <summary>
    ''' 画面項目のEnable設定(RALMEVO010F010.setEnabled と同じ: False で止めたコントロールだけを True で戻す)
    ''' </summary>
    Public Sub setEnabled(ByVal ctl As Control, ByVal bEnabled As Boolean)
        ' The list is recreated only by the top-level disabling call on a Form; recursive calls
        ' pass a child control and keep adding to the same list.
        If bEnabled = False AndAlso TypeOf ctl Is Form Then
            aryChangeControls = New ArrayList()
        End If
        For Each chCtl As Control In ctl.Controls
            ' Recursion runs before the type skip below, so children inside a GroupBox or Panel
            ' are still handled even though the container itself is never toggled.
            If chCtl.HasChildren Then
                setEnabled(chCtl, bEnabled)
            End If
            If TypeOf chCtl Is Label OrElse TypeOf chCtl Is GroupBox OrElse TypeOf chCtl Is Panel OrElse TypeOf chCtl Is PictureBox OrElse
                TypeOf chCtl Is StatusStrip Then
                Continue For
            End If
            If bEnabled = False Then
                If chCtl.Enabled Then
                    chCtl.Enabled = False
                    aryChangeControls.Add(chCtl.Name)
                End If
            ElseIf aryChangeControls IsNot Nothing AndAlso aryChangeControls.Contains(chCtl.Name) Then
                chCtl.Enabled = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' 一覧の選択セルの押下: 選択を切り替え、その行の印刷・プレビューを選択に合わせる
    ''' </summary>
    Private Sub clickGridButton(ByVal dgv As TELREMEX.BT_DataGridView, ByVal rowIndex As Integer, ByVal colIndex As Integer)
        ' Header clicks give an index of -1 and are ignored, as are clicks on a disabled grid.
        If lstLendInfo Is Nothing OrElse rowIndex < 0 OrElse colIndex < 0 OrElse Not dgv.Enabled Then Return
        For Each lendInfo As clsLendInfo In lstLendInfo
            If lendInfo.dgvMngItem IsNot Nothing AndAlso lendInfo.dgvMngItem.Name = dgv.Name Then
                With dgv.Rows(rowIndex)
                    ' A click in any column other than the selection column ends the search
                    ' without changing the row.
                    If dgv.Columns(colIndex).Name <> lendInfo.strSelected Then Exit For
                    ' A value of -1 means the row is selected. A current value of 0 gives bSel
                    ' True, so the cell becomes -1 and both print cells turn enabled and black;
                    ' clicking again sets it back to 0 with grey, disabled buttons.
                    Dim bSel As Boolean = (.Cells(lendInfo.strSelected).Value.ToString <> CStr(-1))
                    .Cells(lendInfo.strSelected).Value = If(bSel, -1, 0)
                    For Each strCol As String In New String() {lendInfo.strPrint, lendInfo.strPrintPreview}
                        CType(.Cells(strCol), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Enabled = bSel
                        .Cells(strCol).Style.ForeColor = If(bSel, CST_COL_ENABLEDFORECOLOR, CST_COL_DISABLEDFORECOLOR)
                    Next
                End With
                ' Commits the edit so the bound DataTable holds the new SELECTED value that
                ' runProc reads.
                dgv.EndEdit()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' 患者基本情報から作成する管理物の一覧(明細一括作成マスタの準備コード 2)
    ''' </summary>
    Private Sub initMNGITEM_DEFINITION_PATIENT()
        ' Must run after dtLTM_MNGITEM_ALL is filled. When the master is Nothing, the grid gets a
        ' Nothing DataSource, and Shown then unchecks and disables this entry.
        Me.dtLTM_MNGITEM_DEFINITION_HSP2 = getMngItemDefinition(CST_PRE_CD_PATIENT)
        ' With column generation off, only the designer-defined columns show; these are the ones
        ' the entry's column-name constants refer to.
        dgv086RALMEVO030F010.AutoGenerateColumns = False
        dgv086RALMEVO030F010.DataSource = Me.dtLTM_MNGITEM_DEFINITION_HSP2
    End Sub

    ''' <summary>
    ''' 患者入退院歴から作成する管理物の一覧(明細一括作成マスタの準備コード 1)
    ''' </summary>
    Private Sub initMNGITEM_DEFINITION_HSP()
        Me.dtLTM_MNGITEM_DEFINITION_HSP = getMngItemDefinition(CST_PRE_CD_HSP)
        dgv044RALMEVO030F010.AutoGenerateColumns = False
        dgv044RALMEVO030F010.DataSource = Me.dtLTM_MNGITEM_DEFINITION_HSP
    End Sub

    Private Function getMngItemDefinition(ByVal strPreCd As String) As DataTable
        If Me.dtLTM_MNGITEM_ALL Is Nothing Then Return Nothing
        ' Clone copies the schema without rows, so the grid's table is separate from the master.
        ' Selection and count edits on the grid never reach dtLTM_MNGITEM_ALL.
        Dim dt As DataTable = Me.dtLTM_MNGITEM_ALL.Clone()
        For Each dr As DataRow In Me.dtLTM_MNGITEM_ALL.Rows
            ' PRE_CD is compared as text. A master with no matching rows yields an empty table
            ' rather than Nothing.
            If dr("PRE_CD").ToString = strPreCd Then dt.ImportRow(dr)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' 明細一括作成マスタのデータ種別が動作環境設定（連携方法）で連携されるものか
    ''' (転科のデータ種別 C は連携方法 3 (入退院区分付き) だけが連携する)
    ''' </summary>
    Private Function checkDataTypeCd(ByVal unitCd As String, ByVal dataTypeCd As String) As Boolean
        ' Returns False only for the HspAndMove data type when strENV_00013 is not "3". For
        ' example, with HspAndMove and a setting of "1" the result is False; with "3", or with any
        ' other data type, it is True.
        If dataTypeCd = CStr(TELREMEX.clsConst.Enum_MngDefDataTypeCd.HspAndMove) AndAlso strENV_00013 <> "3" Then Return False
        Return True
    End Function

    ''' <summary>
    ''' 指定されたパス(ワイルドカード可)に該当するファイル
    ''' </summary>
    Private Function getCsvFileNames(ByVal strPath As String) As String()
        If String.IsNullOrEmpty(strPath) Then Return New String() {}
        ' A path naming an existing file is returned as-is. Otherwise the last segment is treated
        ' as a pattern, so dir\KJ*.csv matches every KJ*.csv in dir.
        If File.Exists(strPath) Then Return New String() {strPath}
        Dim strDir As String = Path.GetDirectoryName(strPath)
        ' A missing or empty directory gives an empty array, which runProc reports as E0015.
        If String.IsNullOrEmpty(strDir) OrElse Not Directory.Exists(strDir) Then Return New String() {}
        Dim files() As String = Directory.GetFiles(strDir, Path.GetFileName(strPath))
        ' Sorting fixes the file order used for aryAllCount and for the thread Index.
        Array.Sort(files)
        Return files
    End Function

    ''' <summary>
    ''' 連携開始
    ''' </summary>
    Private Sub runProc()
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "連携開始 Start")

        Try
            If lstLendInfo Is Nothing Then Exit Sub
            ' The Finally block runs on every exit, including the validation and confirmation
            ' exits below, so the cursor is always reset. With no Catch here, exceptions reach the
            ' caller after cleanup.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            '入力チェック
            Dim bChecked As Boolean = False
            For Each c As clsLendInfo In lstLendInfo
                If Not c.chkControl.Checked Then Continue For
                bChecked = True
                ' The first checked entry without a matching file stops the whole run, before any
                ' log is deleted or any file is read.
                If getCsvFileNames(c.txtFileName.Text).Length = 0 Then
                    showMsg("E0015", c.chkControl.Text, "指定されている連携ファイル", "必要ファイル:" & c.txtFileName.Text)
                    Exit Sub
                End If
            Next
            If Not bChecked Then
                showMsg("E0014", "連携対象", Nothing)
                Exit Sub
            End If

            '連携を開始しますか？
            If Me.confMsg("Q0005", New String() {"連携を開始", Nothing}) = Windows.Forms.DialogResult.No Then Exit Sub
            ' Lets the screen repaint after the confirmation dialog closes, before the long work
            ' starts.
            System.Windows.Forms.Application.DoEvents()

            '画面操作を抑止する
            Me.setEnabled(Me, False)
            bExecute = True

            '前回処理分のログを削除する
            Using DB As New clsDB(clsSysMst.ctlConfigData, False)
                ' The logs of all entry types are cleared, whichever entries are checked, before
                ' any file is imported.
                For Each strSql As String In New String() {sqlRALMEVO030F010.sqlDel_LTT_IMP_LOG_MNGITEMINFO, sqlRALMEVO030F010.sqlDel_LTT_IMP_LOG_BASIC_HSP, _
                                                           sqlRALMEVO030F010.sqlDel_LTT_IMP_LOG_BASIC, sqlRALMEVO030F010.sqlDel_LTT_IMP_LOG_LENDINFO, _
                                                           "DELETE FROM MTT_IMP_LOG_BASIC ", "DELETE FROM MTT_IMP_LOG_PATIENT_NM "}
                    DB.setSQL(strSql, False)
                    DB.execNonQuery()
                Next
            End Using

            For Each c As clsLendInfo In lstLendInfo
                If Not c.chkControl.Checked Then Continue For

                Dim files() As String = getCsvFileNames(c.txtFileName.Text)
                Dim allCnt As Long = 0
                ' Records are counted per file. For example, files holding 10 and 5 records give
                ' aryAllCount {10, 5} and allCnt 15.
                ReDim aryAllCount(files.Length - 1)
                For i As Integer = 0 To files.Length - 1
                    Using cliCSV As New clsCSV(files(i))
                        Using txtFP As TextFieldParser = cliCSV.getCSV()
                            Do Until txtFP.EndOfData
                                txtFP.ReadFields()
                                aryAllCount(i) += 1
                            Loop
                        End Using
                    End Using
                    allCnt += aryAllCount(i)
                Next

                Dim dtGrid As DataTable = Nothing
                ' For a grid entry, the grid's filtered table replaces the full master as the
                ' thread's item list, and per-row tallies are kept for it.
                If c.dgvMngItem IsNot Nothing Then dtGrid = CType(CType(c.dgvMngItem, DataGridView).DataSource, DataTable)
                Dim okCnt As Long = 0, errCnt As Long = 0, slightCnt As Long = 0, nameCnt As Long = 0
                Dim aryOk(-1) As Long, aryErr(-1) As Long, arySlight(-1) As Long
                If dtGrid IsNot Nothing Then
                    ReDim aryOk(dtGrid.Rows.Count - 1) : ReDim aryErr(dtGrid.Rows.Count - 1) : ReDim arySlight(dtGrid.Rows.Count - 1)
                End If

                For i As Integer = 0 To files.Length - 1
                    Using thread As clsThread = If(dtGrid Is Nothing, New clsThread, New clsThread(c))
                        thread.fileNames = files
                        thread.fileName = files(i)
                        thread.Index = i
                        thread.srcForm = Me
                        thread.cliLendInfo = c
                        thread.enumExecTypeL = c.ExecTypeL
                        thread.dtLTM_MNGITEM_ALL = If(dtGrid Is Nothing, Me.dtLTM_MNGITEM_ALL, dtGrid)
                        ' The counts are read as soon as ExecuteL returns, and the thread is
                        ' disposed at the end of each file.
                        thread.ExecuteL()
                        okCnt += thread.NormalCount
                        errCnt += thread.ErrorCount
                        slightCnt += thread.SlightErrorCount
                        nameCnt += thread.NameChangeCount
                        If dtGrid IsNot Nothing AndAlso thread.aryNormalCount IsNot Nothing Then
                            ' Math.Min limits the summing to the rows both arrays share. For
                            ' example, a 3-row grid with a 2-element thread array adds only rows 0
                            ' and 1.
                            For r As Integer = 0 To Math.Min(aryOk.Length, thread.aryNormalCount.Length) - 1
                                aryOk(r) += thread.aryNormalCount(r)
                                aryErr(r) += thread.aryErrorCount(r)
                                arySlight(r) += thread.arySlightCount(r)
                            Next
                        End If
                    End Using
                Next

                '処理件数セット
                If c.lblAllCount IsNot Nothing Then
                    c.lblAllCount.Text = allCnt.ToString("#,##0")
                    c.lblNormalCount.Text = okCnt.ToString("#,##0")
                    c.lblErrorCount.Text = errCnt.ToString("#,##0")
                    c.lblSlightCount.Text = slightCnt.ToString("#,##0")
                End If
                If c.lblChangeNameCount IsNot Nothing Then c.lblChangeNameCount.Text = nameCnt.ToString("#,##0")
                If dtGrid IsNot Nothing Then
                    For r As Integer = 0 To dtGrid.Rows.Count - 1
                        ' Only selected rows get counts. ALL_COUNT receives the entry's total
                        ' across all files, not a per-row figure.
                        If dtGrid.Rows(r)("SELECTED").ToString <> CStr(-1) Then Continue For
                        dtGrid.Rows(r)("ALL_COUNT") = allCnt
                        dtGrid.Rows(r)("NORMAL_COUNT") = aryOk(r)
                        dtGrid.Rows(r)("ERROR_COUNT") = aryErr(r)
                        dtGrid.Rows(r)("SLIGHT_COUNT") = arySlight(r)
                    Next
                End If

                '連携ファイルを削除する
                If rdo003RALMEVO030F010.Checked Then
                    For Each strFile As String In files
                        File.Delete(strFile)
                    Next
                End If
            Next

            'XXXXの完了
            Call Me.showMsg("I0006", New String() {"連携", Nothing})

        Finally
            bExecute = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
            '画面操作を再開する
            Me.setEnabled(Me, True)
        End Try
    End Sub

End Class
