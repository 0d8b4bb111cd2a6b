' Runs the screen's print, preview, file-picker and import (連携) actions. The print and preview
' handlers map the clicked button to a report class, copy the option check boxes onto it, call
' exeReport and dispose it. The file-picker handler fills the matching CSV path text box. runProc
' checks input, shows each checked category's CSV row count, and asks for confirmation. It then
' disables the form, empties the previous import log tables, and runs a clsThread per checked
' category in a fixed order, writing its counts back. Each source file is then deleted or moved to
' backup, and the Finally block re-enables the form.
Imports System.IO
Imports System.Reflection
Imports TELREMEX
Imports BRIVIVEL.clsCom
Imports XCM.clsDef
Imports TELREMEX.clsSysMst
Imports TELREMEX.datEnv
Imports TELREMEX.clsMSG
Imports XCM.clsLANG
Imports BRIVIVEL.clsExcel
Imports XCM.clsXml
Imports TELREMEX.clsDB
Partial Public Class RALMEVO010F010
    Inherits RALMEVO000F010

#Region " イベント "
    ''' <summary>
    ''' 印刷ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub printBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Logged at NRM level on every click, before the sender is checked.
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod().Name, "印刷ボタンクリック Start")

        Dim btn As Button = Nothing
        ' Typed as the common report base, so the flags set after the Select apply to whichever
        ' report class a button creates.
        Dim rep As RALMEVO010R000 = Nothing

        ' A sender that is not a Button makes the CType below throw, and the Catch handles it like
        ' any other error.
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            btn = CType(sender, Button)

            ' Select Case True runs the first Case whose button equals the sender; a sender
            ' matching none leaves rep as Nothing, so nothing is printed.
            Select Case True
                Case btn.Equals(Me.btn039RALMEVO010F010)
                    rep = New RALMEVO010R010(Me)
                    ' Only the reports created here, for btn090 and for btn099 take the privacy
                    ' radio state; R010 and R080 also take the slight-error check box.
                    rep.pPrivacy = Me.rdo004RALMEVO010F010.Checked
                    rep.pSlightErrPrint = Me.chk014RALMEVO010F010.Checked
                Case btn.Equals(Me.btn042RALMEVO010F010)
                    rep = New RALMEVO010R090(Me)
                    ' pDerimi exists only on RALMEVO010R090, so the cast is needed; btn042 prints
                    ' that report with 1 and btn102 with 0.
                    CType(rep, RALMEVO010R090).pDerimi = 1
                Case btn.Equals(Me.btn050RALMEVO010F010)
                    rep = New RALMEVO010R020(Me)
                Case btn.Equals(Me.btn058RALMEVO010F010)
                    rep = New RALMEVO010R030(Me)
                Case btn.Equals(Me.btn066RALMEVO010F010)
                    rep = New RALMEVO010R040(Me)
                Case btn.Equals(Me.btn074RALMEVO010F010)
                    rep = New RALMEVO010R050(Me)
                Case btn.Equals(Me.btn082RALMEVO010F010)
                    rep = New RALMEVO010R060(Me)
                Case btn.Equals(Me.btn090RALMEVO010F010)
                    rep = New RALMEVO010R070(Me)
                    rep.pPrivacy = Me.rdo004RALMEVO010F010.Checked
                Case btn.Equals(Me.btn099RALMEVO010F010)
                    rep = New RALMEVO010R080(Me)
                    rep.pPrivacy = Me.rdo004RALMEVO010F010.Checked
                    rep.pSlightErrPrint = Me.chk014RALMEVO010F010.Checked
                Case btn.Equals(Me.btn102RALMEVO010F010)
                    rep = New RALMEVO010R090(Me)
                    CType(rep, RALMEVO010R090).pDerimi = 0
                Case btn.Equals(Me.btn126RALMEVO010F010)
                    rep = New RALMEVO010R100(Me)
                Case btn.Equals(Me.btn136RALMEVO010F010)
                    rep = New RALMEVO010R110(Me)
                Case btn.Equals(Me.btn144RALMEVO010F010)
                    rep = New RALMEVO010R120(Me)
            End Select

            ' pPrint True selects printing; previewBtn_Click sets the same flags with pPrint
            ' False.
            If Not rep Is Nothing Then
                rep.pPrint = True
                rep.pOkPrint = Me.chk012RALMEVO010F010.Checked
                rep.pErrprint = Me.chk013RALMEVO010F010.Checked
                rep.exeReport()
            End If

        Catch ex As Exception
            ' Exceptions from creating or running the report are caught and handed to ErrorProc.
            ErrorProc(ex, True)
        Finally
            btn = Nothing
            ' Disposed in Finally so the report object is released even when exeReport throws.
            If Not rep Is Nothing Then rep.Dispose()
            rep = Nothing
            ' Restored in Finally so the wait cursor never stays after an error.
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' プレビューボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub previewBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Same flow as printBtn_Click, with each preview button paired to the print button one
        ' number lower (btn040 with btn039, btn043 with btn042 and so on).
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod().Name, "プレビューボタンクリック Start")

        Dim btn As Button = Nothing
        Dim rep As RALMEVO010R000 = Nothing

        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            btn = CType(sender, Button)

            ' First matching Case wins; an unknown sender leaves rep Nothing and skips exeReport.
            Select Case True
                Case btn.Equals(Me.btn040RALMEVO010F010)
                    rep = New RALMEVO010R010(Me)
                    ' Privacy and slight-error options are applied to the same report classes as
                    ' in printBtn_Click.
                    rep.pPrivacy = Me.rdo004RALMEVO010F010.Checked
                    rep.pSlightErrPrint = Me.chk014RALMEVO010F010.Checked
                Case btn.Equals(Me.btn043RALMEVO010F010)
                    rep = New RALMEVO010R090(Me)
                    ' Like the print side, btn043 previews R090 with pDerimi 1 and btn103 with
                    ' pDerimi 0.
                    CType(rep, RALMEVO010R090).pDerimi = 1
                Case btn.Equals(Me.btn051RALMEVO010F010)
                    rep = New RALMEVO010R020(Me)
                Case btn.Equals(Me.btn059RALMEVO010F010)
                    rep = New RALMEVO010R030(Me)
                Case btn.Equals(Me.btn067RALMEVO010F010)
                    rep = New RALMEVO010R040(Me)
                Case btn.Equals(Me.btn075RALMEVO010F010)
                    rep = New RALMEVO010R050(Me)
                Case btn.Equals(Me.btn083RALMEVO010F010)
                    rep = New RALMEVO010R060(Me)
                Case btn.Equals(Me.btn091RALMEVO010F010)
                    rep = New RALMEVO010R070(Me)
                    rep.pPrivacy = Me.rdo004RALMEVO010F010.Checked
                Case btn.Equals(Me.btn100RALMEVO010F010)
                    rep = New RALMEVO010R080(Me)
                    rep.pPrivacy = Me.rdo004RALMEVO010F010.Checked
                    rep.pSlightErrPrint = Me.chk014RALMEVO010F010.Checked
                Case btn.Equals(Me.btn103RALMEVO010F010)
                    rep = New RALMEVO010R090(Me)
                    CType(rep, RALMEVO010R090).pDerimi = 0
                Case btn.Equals(Me.btn127RALMEVO010F010)
                    rep = New RALMEVO010R100(Me)
                Case btn.Equals(Me.btn137RALMEVO010F010)
                    rep = New RALMEVO010R110(Me)
                Case btn.Equals(Me.btn145RALMEVO010F010)
                    rep = New RALMEVO010R120(Me)
            End Select

            If Not rep Is Nothing Then
                ' False makes exeReport preview instead of print; the other flags match the print
                ' handler.
                rep.pPrint = False
                rep.pOkPrint = Me.chk012RALMEVO010F010.Checked
                rep.pErrprint = Me.chk013RALMEVO010F010.Checked
                rep.exeReport()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            btn = Nothing
            ' Disposed in Finally whether or not exeReport succeeded.
            If Not rep Is Nothing Then rep.Dispose()
            rep = Nothing
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' ファイルダイアログクリックイベント
    ''' </summary>
    ''' <param name="sender">イベントオブジェクト</param>
    ''' <param name="e">イベント変数</param>
    ''' <remarks></remarks>
    Private Sub openFileBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Each of the eleven picker buttons is paired with the text box numbered one lower (btn034
        ' with txt033).
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod().Name, "ファイルダイアログクリックイベント Start")

        Dim btn As Button = Nothing

        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            btn = CType(sender, Button)

            ' A sender matching no Case does nothing; any exception from the dialog helper reaches
            ' the Catch below.
            Select Case True
                Case btn.Equals(Me.btn034RALMEVO010F010)
                    Call setCsvFilePath(txt033RALMEVO010F010)
                Case btn.Equals(Me.btn046RALMEVO010F010)
                    Call setCsvFilePath(txt045RALMEVO010F010)
                Case btn.Equals(Me.btn054RALMEVO010F010)
                    Call setCsvFilePath(txt053RALMEVO010F010)
                Case btn.Equals(Me.btn062RALMEVO010F010)
                    Call setCsvFilePath(txt061RALMEVO010F010)
                Case btn.Equals(Me.btn070RALMEVO010F010)
                    Call setCsvFilePath(txt069RALMEVO010F010)
                Case btn.Equals(Me.btn078RALMEVO010F010)
                    Call setCsvFilePath(txt077RALMEVO010F010)
                Case btn.Equals(Me.btn086RALMEVO010F010)
                    Call setCsvFilePath(txt085RALMEVO010F010)
                Case btn.Equals(Me.btn094RALMEVO010F010)
                    Call setCsvFilePath(txt093RALMEVO010F010)
                Case btn.Equals(Me.btn122RALMEVO010F010)
                    Call setCsvFilePath(txt121RALMEVO010F010)
                Case btn.Equals(Me.btn132RALMEVO010F010)
                    Call setCsvFilePath(txt131RALMEVO010F010)
                Case btn.Equals(Me.btn140RALMEVO010F010)
                    Call setCsvFilePath(txt139RALMEVO010F010)
            End Select

        Catch ex As Exception
            ' setCsvFilePath rethrows, so its errors are reported here.
            ErrorProc(ex, True)
        Finally
            btn = Nothing
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
#End Region

#Region " メソッドEP "
    ''' <summary>
    ''' ボタンイメージ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBtnImage()
        ' Images are assigned from the three button collections, so those collections must already
        ' be filled when this runs.
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod().Name, "ボタンイメージ設定 Start")

        Dim bmp As clsBmp

        Try
            bmp = New clsBmp
            ' For Each with As Button casts every element, so each collection may hold only Button
            ' controls.
            For Each ctrl As Button In Me.openFileBtnCol
                ctrl.Image = bmp.getBmp(clsBmp.Enum_BmpType.OpenFolder)
            Next
            For Each ctrl As Button In Me.printBtnCol
                ctrl.Image = bmp.getBmp(clsBmp.Enum_BmpType.Print)
            Next
            For Each ctrl As Button In Me.PreviewBtnCol
                ctrl.Image = bmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)
            Next
        Finally
            ' Cleared in Finally; exceptions are not caught here and reach the caller.
            bmp = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' ファイルダイアログ設定
    ''' </summary>
    ''' <param name="txtBox">テキストボックス</param>
    ''' <remarks></remarks>
    Private Sub setCsvFilePath(ByVal txtBox As TextBox)

        ' Filters the dialog to CSV and all files, in that order, and lets cliCom.setFileDialog
        ' write the chosen path into txtBox.
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod().Name, "ファイルダイアログ Start")

        Try
            Me.cliCom.setFileDialog(Me, txtBox, New BRIVIVEL.clsCom.Enum_FileDialogType() _
             {BRIVIVEL.clsCom.Enum_FileDialogType.eCSV, _
              BRIVIVEL.clsCom.Enum_FileDialogType.eALL})
        Catch ex As Exception
            ' Rethrown unchanged so the calling click handler's ErrorProc reports it.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 連携開始
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub runProc()

        ' Failures are rethrown to the caller rather than reported here.
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod().Name, "連携開始 Start")

        Try
            ' The cursor and form-enable reset run in Finally, so they also happen when input
            ' checking fails or the user answers No.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            '入力チェック
            If Me.chkInput = False Then Exit Sub

            '件数クリア
            Me.CntSet(Enum_RENKEI_SYORI.eBASIC_HSP, False, 0, 0, 0, 0, 0, 0)
            ' Every category is zeroed first, so an unchecked category shows 0 instead of the
            ' previous run's counts.
            Me.CntSet(Enum_RENKEI_SYORI.eDISEASE, False, 0, 0, 0, 0, 0, 0)
            Me.CntSet(Enum_RENKEI_SYORI.eOPE, False, 0, 0, 0, 0, 0, 0)
            Me.CntSet(Enum_RENKEI_SYORI.eASST, False, 0, 0, 0, 0, 0, 0)
            Me.CntSet(Enum_RENKEI_SYORI.eEMERGENCY, False, 0, 0, 0, 0, 0, 0)
            Me.CntSet(Enum_RENKEI_SYORI.eCB, False, 0, 0, 0, 0, 0, 0)
            Me.CntSet(Enum_RENKEI_SYORI.eHSP_ASST, False, 0, 0, 0, 0, 0, 0)
            Me.CntSet(Enum_RENKEI_SYORI.eBASICINFO, False, 0, 0, 0, 0, 0, 0)

            Dim dirName As String
            Dim fileNames() As String

            '処理件数セット
            If Me.chk032RALMEVO010F010.Checked = True Then
                ' The basic HSP path may hold a wildcard: for "C:\in\*.csv", the directory "C:\in"
                ' is searched with the pattern "*.csv", and the count covers all matching files.
                dirName = Path.GetDirectoryName(Me.txt033RALMEVO010F010.Text)
                fileNames = Directory.GetFiles(dirName, Path.GetFileName(Me.txt033RALMEVO010F010.Text))
                Me.CntSet(Enum_RENKEI_SYORI.eBASIC_HSP, False, Me.getCsvCnt(fileNames), 0, 0, 0, 0, 0)
            End If
            If Me.chk044RALMEVO010F010.Checked = True Then
                ' The other categories take one file path, counted by the single-path getCsvCnt.
                Me.CntSet(Enum_RENKEI_SYORI.eDISEASE, False, Me.getCsvCnt(Me.txt045RALMEVO010F010.Text), 0, 0, 0, 0, 0)
            End If
            If Me.chk052RALMEVO010F010.Checked = True Then
                Me.CntSet(Enum_RENKEI_SYORI.eOPE, False, Me.getCsvCnt(Me.txt053RALMEVO010F010.Text), 0, 0, 0, 0, 0)
            End If
            If Me.chk060RALMEVO010F010.Checked = True Then
                Me.CntSet(Enum_RENKEI_SYORI.eASST, False, Me.getCsvCnt(Me.txt061RALMEVO010F010.Text), 0, 0, 0, 0, 0)
            End If
            If Me.chk068RALMEVO010F010.Checked = True Then
                Me.CntSet(Enum_RENKEI_SYORI.eEMERGENCY, False, Me.getCsvCnt(Me.txt069RALMEVO010F010.Text), 0, 0, 0, 0, 0)
            End If
            If Me.chk076RALMEVO010F010.Checked = True Then
                Me.CntSet(Enum_RENKEI_SYORI.eCB, False, Me.getCsvCnt(Me.txt077RALMEVO010F010.Text), 0, 0, 0, 0, 0)
            End If
            If Me.chk084RALMEVO010F010.Checked = True Then
                Me.CntSet(Enum_RENKEI_SYORI.eHSP_ASST, False, Me.getCsvCnt(Me.txt085RALMEVO010F010.Text), 0, 0, 0, 0, 0)
            End If
            If Me.chk092RALMEVO010F010.Checked = True Then
                Me.CntSet(Enum_RENKEI_SYORI.eBASICINFO, False, Me.getCsvCnt(Me.txt093RALMEVO010F010.Text), 0, 0, 0, 0, 0)
            End If

            '連携を開始しますか？
            If Not Me.confMsg("Q0005", New String() {"連携を開始", Nothing}) = Windows.Forms.DialogResult.No Then
                ' Any answer other than No continues; DoEvents lets the form finish processing
                ' pending messages after the dialog closes, before the long work starts.
                System.Windows.Forms.Application.DoEvents()
            Else
                ' Leaving here still re-enables the form through Finally, and no log rows have
                ' been deleted yet.
                Exit Sub
            End If

            '画面操作を抑止する
            Me.setEnabled(Me, False)

            ' Taken once, so every file moved to backup in this run gets the same start time.
            Dim start As DateTime = DateTime.Now

            Dim shoriPeriod As Integer = 0
            ' TryParse sets shoriPeriod to 0 when the setting is blank or not an integer, which
            ' selects the delete branch further down.
            Integer.TryParse(clsSysMst.ctlEnvData.getEnv(Enum_ENV.ENV_00169), shoriPeriod)

            '前回処理分のログを削除する
            Using DB As New clsDB(clsSysMst.ctlConfigData, False)
                ' All nine log tables are emptied before any import runs, so the logs hold only
                ' this run's rows; PATIENT_NM is cleared even though no category below is named
                ' for it.
                With DB
                    .setSQL("DELETE FROM MTT_IMP_LOG_BASIC_HSP ", False)
                    .execNonQuery()
                    .setSQL("DELETE FROM MTT_IMP_LOG_DISEASE ", False)
                    .execNonQuery()
                    .setSQL("DELETE FROM MTT_IMP_LOG_OPE ", False)
                    .execNonQuery()
                    .setSQL("DELETE FROM MTT_IMP_LOG_ASST ", False)
                    .execNonQuery()
                    .setSQL("DELETE FROM MTT_IMP_LOG_EMERGENCY ", False)
                    .execNonQuery()
                    .setSQL("DELETE FROM MTT_IMP_LOG_CB ", False)
                    .execNonQuery()
                    .setSQL("DELETE FROM MTT_IMP_LOG_HSP_ASST ", False)
                    .execNonQuery()
                    .setSQL("DELETE FROM MTT_IMP_LOG_BASIC ", False)
                    .execNonQuery()
                    .setSQL("DELETE FROM MTT_IMP_LOG_PATIENT_NM ", False)
                    .execNonQuery()
                End With
            End Using

            'チェックボックスチェック時
            If Me.chk032RALMEVO010F010.Checked = True Then
                ' The file list is built again here rather than reusing fileNames from the
                ' counting step, so it reflects the directory at import time.
                Dim srcDirName As String = Path.GetDirectoryName(Me.txt033RALMEVO010F010.Text)
                Dim srcFileNames() As String = Directory.GetFiles(srcDirName, Path.GetFileName(Me.txt033RALMEVO010F010.Text))

                'ソート
                Array.Sort(srcFileNames)

                '連携時スレッド作成
                Using thread As New clsThread
                    ' This category passes the sorted file array through fileNames; every other
                    ' category passes one path through fileName.
                    thread.fileNames = srcFileNames
                    thread.srcForm = Me
                    thread.enumExecType = Enum_RENKEI_SYORI.eBASIC_HSP
                    ' Counts are read from the thread object after Execute returns and before
                    ' Using disposes it.
                    thread.Execute()
                    '処理件数セット
                    Call Me.CntSet(Enum_RENKEI_SYORI.eBASIC_HSP, False, CInt(Me.lbl035RALMEVO010F010.Text), thread.NormalCount, thread.ErrorCount, thread.ProcessCount, thread.SlightErrorCount, thread.NameChangeCount)
                End Using

                For Each srcFileName As String In srcFileNames
                    ' With shoriPeriod 0, a file is deleted only when rdo008 is checked and
                    ' otherwise left in place; any other value, for example 30, moves the file to
                    ' backup with the run's start time.
                    If shoriPeriod = 0 Then
                        If Me.rdo008RALMEVO010F010.Checked = True Then
                            File.Delete(srcFileName)
                        End If
                    Else
                        moveBackUpFile(srcFileName, start, 0)
                    End If
                Next
            End If

            'チェックボックスチェック時
            If Me.chk044RALMEVO010F010.Checked = True Then
                '連携時スレッド作成
                Using thread As New clsThread
                    ' Categories run one after another in this fixed order, each only when its
                    ' check box is set.
                    thread.fileName = Me.txt045RALMEVO010F010.Text
                    thread.srcForm = Me
                    thread.enumExecType = Enum_RENKEI_SYORI.eDISEASE
                    thread.Execute()
                    '処理件数セット
                    Call Me.CntSet(Enum_RENKEI_SYORI.eDISEASE, False, CInt(Me.lbl047RALMEVO010F010.Text), thread.NormalCount, thread.ErrorCount, thread.ProcessCount, 0, 0)
                End Using
                ' Same rule as the basic HSP files: delete only when shoriPeriod is 0 and rdo008
                ' is checked, otherwise back up when shoriPeriod is not 0.
                If shoriPeriod = 0 Then
                    If Me.rdo008RALMEVO010F010.Checked = True Then
                        File.Delete(Me.txt045RALMEVO010F010.Text)
                    End If
                Else
                    moveBackUpFile(Me.txt045RALMEVO010F010.Text, start, 0)
                End If
            End If

            'チェックボックスチェック時
            If Me.chk052RALMEVO010F010.Checked = True Then
                '連携時スレッド作成
                Using thread As New clsThread
                    ' Same pattern as the previous category, with the OPE text box and count
                    ' label.
                    thread.fileName = Me.txt053RALMEVO010F010.Text
                    thread.srcForm = Me
                    thread.enumExecType = Enum_RENKEI_SYORI.eOPE
                    thread.Execute()
                    '処理件数セット
                    Call Me.CntSet(Enum_RENKEI_SYORI.eOPE, False, CInt(Me.lbl055RALMEVO010F010.Text), thread.NormalCount, thread.ErrorCount, thread.ProcessCount, 0, 0)
                End Using
                ' The file is deleted or backed up only after the import thread has been disposed.
                If shoriPeriod = 0 Then
                    If Me.rdo008RALMEVO010F010.Checked = True Then
                        File.Delete(Me.txt053RALMEVO010F010.Text)
                    End If
                Else
                    moveBackUpFile(Me.txt053RALMEVO010F010.Text, start, 0)
                End If
            End If

            'チェックボックスチェック時
            If Me.chk060RALMEVO010F010.Checked = True Then
                '連携時スレッド作成
                Using thread As New clsThread
                    ' Same pattern, for the ASST file.
                    thread.fileName = Me.txt061RALMEVO010F010.Text
                    thread.srcForm = Me
                    thread.enumExecType = Enum_RENKEI_SYORI.eASST
                    thread.Execute()
                    '処理件数セット
                    Call Me.CntSet(Enum_RENKEI_SYORI.eASST, False, CInt(Me.lbl063RALMEVO010F010.Text), thread.NormalCount, thread.ErrorCount, thread.ProcessCount, 0, 0)
                End Using
                ' Same delete or backup rule as the other categories.
                If shoriPeriod = 0 Then
                    If Me.rdo008RALMEVO010F010.Checked = True Then
                        File.Delete(Me.txt061RALMEVO010F010.Text)
                    End If
                Else
                    moveBackUpFile(Me.txt061RALMEVO010F010.Text, start, 0)
                End If
            End If

            'チェックボックスチェック時
            If Me.chk068RALMEVO010F010.Checked = True Then
                '連携時スレッド作成
                Using thread As New clsThread
                    ' Same pattern, for the EMERGENCY file.
                    thread.fileName = Me.txt069RALMEVO010F010.Text
                    thread.srcForm = Me
                    thread.enumExecType = Enum_RENKEI_SYORI.eEMERGENCY
                    thread.Execute()
                    '処理件数セット
                    Call Me.CntSet(Enum_RENKEI_SYORI.eEMERGENCY, False, CInt(Me.lbl071RALMEVO010F010.Text), thread.NormalCount, thread.ErrorCount, thread.ProcessCount, 0, 0)
                End Using
                ' Same delete or backup rule as the other categories.
                If shoriPeriod = 0 Then
                    If Me.rdo008RALMEVO010F010.Checked = True Then
                        File.Delete(Me.txt069RALMEVO010F010.Text)
                    End If
                Else
                    moveBackUpFile(Me.txt069RALMEVO010F010.Text, start, 0)
                End If
            End If

            'チェックボックスチェック時
            If Me.chk076RALMEVO010F010.Checked = True Then
                '連携時スレッド作成
                Using thread As New clsThread
                    ' Same pattern, for the CB file.
                    thread.fileName = Me.txt077RALMEVO010F010.Text
                    thread.srcForm = Me
                    thread.enumExecType = Enum_RENKEI_SYORI.eCB
                    thread.Execute()
                    '処理件数セット
                    Call Me.CntSet(Enum_RENKEI_SYORI.eCB, False, CInt(Me.lbl079RALMEVO010F010.Text), thread.NormalCount, thread.ErrorCount, thread.ProcessCount, 0, 0)
                End Using
                ' Same delete or backup rule as the other categories.
                If shoriPeriod = 0 Then
                    If Me.rdo008RALMEVO010F010.Checked = True Then
                        File.Delete(Me.txt077RALMEVO010F010.Text)
                    End If
                Else
                    moveBackUpFile(Me.txt077RALMEVO010F010.Text, start, 0)
                End If
            End If

            'チェックボックスチェック時
            If Me.chk084RALMEVO010F010.Checked = True Then
                '連携時スレッド作成
                Using thread As New clsThread
                    ' Same pattern, for the HSP_ASST file.
                    thread.fileName = Me.txt085RALMEVO010F010.Text
                    thread.srcForm = Me
                    thread.enumExecType = Enum_RENKEI_SYORI.eHSP_ASST
                    thread.Execute()
                    '処理件数セット
                    Call Me.CntSet(Enum_RENKEI_SYORI.eHSP_ASST, False, CInt(Me.lbl087RALMEVO010F010.Text), thread.NormalCount, thread.ErrorCount, thread.ProcessCount, 0, 0)
                End Using
                ' Same delete or backup rule as the other categories.
                If shoriPeriod = 0 Then
                    If Me.rdo008RALMEVO010F010.Checked = True Then
                        File.Delete(Me.txt085RALMEVO010F010.Text)
                    End If
                Else
                    moveBackUpFile(Me.txt085RALMEVO010F010.Text, start, 0)
                End If
            End If

            'チェックボックスチェック時
            If Me.chk092RALMEVO010F010.Checked = True Then
                '連携時スレッド作成
                Using thread As New clsThread
                    ' Apart from basic HSP, this is the only category that passes slight-error and
                    ' name-change counts to CntSet.
                    thread.fileName = Me.txt093RALMEVO010F010.Text
                    thread.srcForm = Me
                    thread.enumExecType = Enum_RENKEI_SYORI.eBASICINFO
                    thread.Execute()
                    '処理件数セット
                    Call Me.CntSet(Enum_RENKEI_SYORI.eBASICINFO, False, CInt(Me.lbl095RALMEVO010F010.Text), thread.NormalCount, thread.ErrorCount, thread.ProcessCount, thread.SlightErrorCount, thread.NameChangeCount)

                End Using
                ' Same delete or backup rule as the other categories; the completion message
                ' follows only when every checked category has finished without an exception.
                If shoriPeriod = 0 Then
                    If Me.rdo008RALMEVO010F010.Checked = True Then
                        File.Delete(Me.txt093RALMEVO010F010.Text)
                    End If
                Else
                    moveBackUpFile(Me.txt093RALMEVO010F010.Text, start, 0)
                End If
            End If

            'XXXXの完了
            Call Me.showMsg("I0006", New String() {"連携", Nothing})

        Catch ex As Exception
            ' Rethrown so the caller handles it; a failure partway through leaves later categories
            ' unrun and earlier files already deleted or moved.
            Throw
        Finally
            ' Runs on every exit path, including the early Exit Sub returns, so the form never
            ' stays disabled.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            '画面操作を再開する
            Me.setEnabled(Me, True)
        End Try
    End Sub

#End Region
End Class
