Imports System.Data.SqlClient
Imports System.Exception
Imports System.String
Imports TELREMEX
Imports XCM.clsDefine
Imports TELREMEX.clsSysMst
Imports BRIVIVEL.clsCom

' Imports BRIVIVEL.clsCom

Partial Public Class RALMEVO030F010
    Inherits RALMEVO000F010

    ''' <summary>定数定義（項目名）</summary>
    ''' <remarks>データグリッドで使用する項目名を定義する</remarks>
    Private Const CST_COL_HSP_MNGITEM_CD As String = "c02044RALMEVO030F010"

#Region "キー退避"
#End Region
#Region "未使用"
#End Region
#Region "キー退避"
#End Region

    ''' <summary>
    ''' Runs on every close request. CancelProc sets cancelFlg before it ends the screen, so a
    ''' cancelled screen closes without saving its last values. The Finally then releases the
    ''' lending list and five data tables, but only when the close is not cancelled.
    ''' </summary>
    Private Sub RALMEVO030F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームを閉じるイベント Start")
        Try

            ' While a job runs the close is cancelled, and the Finally block below skips all
            ' cleanup for the same flag, so the running job keeps its list and tables.
            If bExecute Then
                'フォームを閉じるイベントをキャンセルする
                e.Cancel = True
            Else
                'キャンセルではない
                If Not cancelFlg AndAlso Not pbExclusive Then
                    '最終入力値を保存
                    SaveLastValue(LastValueCtl, Nothing)
                End If

                ' When pbExclusive is true, neither the last values are saved nor delStartStatus
                ' is called.
                If Not pbExclusive Then
                    ' Unlike SaveLastValue above, this call is not skipped by cancelFlg, so a
                    ' screen closed through CancelProc still reaches it unless pbExclusive is set.
                    delStartStatus()
                End If
            End If

        Catch ex As Exception
            ' The exception is handled here and not rethrown, so a failure in SaveLastValue or
            ' delStartStatus does not keep the form open, and e.Cancel keeps whatever value it
            ' already had.
            ErrorProc(ex, True)
        Finally
            ' Cleanup runs whenever the close goes ahead, even after ErrorProc has handled an
            ' exception above.
            If Not bExecute Then
                ' Every click handler returns early when this list is Nothing, so buttons that
                ' fire after this point do nothing.
                lstLendInfo = Nothing
                ' Only the reference is dropped here. Unlike the tables below, cliCom is not
                ' disposed in this handler.
                cliCom = Nothing
                ' Each table is tested for Nothing first because any of them may never have been
                ' loaded. An exception thrown inside this Finally would leave the handler, since
                ' the Catch above no longer covers it.
                If Not dtLTM_MNGITEM_ALL Is Nothing Then
                    dtLTM_MNGITEM_ALL.Dispose()
                End If
                If Not dtLTM_MNGITEM_DEFINITION_HSP Is Nothing Then
                    dtLTM_MNGITEM_DEFINITION_HSP.Dispose()
                End If
                If Not dtLTM_MNGITEM_DEFINITION_HSP2 Is Nothing Then
                    dtLTM_MNGITEM_DEFINITION_HSP2.Dispose()
                End If
                If Not dtLTM_MNGITEMMNGSTATUS Is Nothing Then
                    dtLTM_MNGITEMMNGSTATUS.Dispose()
                End If
                If Not dtLTM_MNGITEMKEEPLCT Is Nothing Then
                    dtLTM_MNGITEMKEEPLCT.Dispose()
                End If
                ' Clearing the fields after Dispose means a second pass through this Finally skips
                ' every Dispose call, and any later test of these fields for Nothing sees them as
                ' gone.
                dtLTM_MNGITEM_ALL = Nothing
                dtLTM_MNGITEM_DEFINITION_HSP = Nothing
                dtLTM_MNGITEM_DEFINITION_HSP2 = Nothing
                dtLTM_MNGITEMMNGSTATUS = Nothing
                dtLTM_MNGITEMKEEPLCT = Nothing
            End If
        End Try
    End Sub

#Region "ボタン（F5, 実行）押下処理"
    ''' <summary>
    ''' Calls the same runProc as the F7 key. Here any exception from runProc is passed to
    ''' ErrorProc, so the click handler itself does not throw.
    ''' </summary>
    Private Sub btn005RALMEVO000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005RALMEVO000F010.Click
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "実行ボタンクリックイベント Start")

        Try

            runProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' F7処理(RALMEVO010F010 と同じ: 実行ボタンが使用可のときだけ連携開始)
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean
        ' Logged at DBG level, while the click handlers in this class log their start at NRM.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "Ｆ７キー押下処理 Start")
        ' The button's Enabled state is the only gate, so F7 does nothing while the button is
        ' disabled. Exceptions from runProc are not caught in this method and go to whoever called
        ' F7KeyProc.
        If btn005RALMEVO000F010.Enabled Then runProc()
        ' True is returned whether runProc ran or not.
        Return True
    End Function

    ''' <summary>
    ''' There is no Handles clause, so this runs only if attached with AddHandler. The same holds
    ''' for the print handlers below.
    ''' </summary>
    Private Sub openFileBtn_Click(sender As Object, e As EventArgs)
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "ファイルダイアログクリックイベント Start")

        Dim btn As Button = Nothing
        Try

            If lstLendInfo Is Nothing Then
                ' 貸出情報が取れなかった場合は、処理を終了する。
                Return
            End If

            ' The wait cursor is set only after the null check. The Finally resets it to Default
            ' on every path out, including an exception.
            Me.Cursor = Cursors.WaitCursor


            ' DirectCast throws InvalidCastException when the sender is not a Button. The Catch
            ' hands that to ErrorProc, and the Finally still resets the cursor.
            btn = DirectCast(sender, Button)

            ' The clicked button is matched to its lending entry by Name. Only the first match is
            ' used.
            For Each lendInfo As clsLendInfo In lstLendInfo
                If lendInfo.btnOpenFolder.Name = btn.Name Then
                    ' The entry's own file-name text box is passed, which ties each folder button
                    ' to the box in the same lending entry.
                    setCsvFilePath(lendInfo.txtFileName)
                    Exit For
                End If
            Next

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            btn = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region "印刷ボタンクリック"
    ''' <summary>
    ''' Finds the lending entry whose print button was clicked, copies the screen's privacy and
    ''' result options onto that entry's report object, and runs it with printing on.
    ''' </summary>
    Private Sub printBtn_Click(sender As Object, e As EventArgs)
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "印刷ボタンクリック Start")

        Dim btn As Button = Nothing
        Dim clsPrint As RALMEVO010R000 = Nothing
        Try

            If lstLendInfo Is Nothing Then
                ' 貸出情報が取れなかった場合は、処理を終了する。
                Return
            End If

            Me.Cursor = Cursors.WaitCursor


            btn = DirectCast(sender, Button)

            ' Matching is by button Name, so if two entries have buttons with equal names, the
            ' first entry in list order is the one used.
            For Each lendInfo As clsLendInfo In lstLendInfo
                If lendInfo.btnPrintPreview IsNot Nothing Then
                    If lendInfo.btnPrint.Name = btn.Name Then
                        ' The report object comes from the lending entry, and Form is pointed at
                        ' this screen before each run.
                        clsPrint = lendInfo.clsPrint
                        clsPrint.Form = Me
                        ' True sends to the printer. The preview handler differs only by setting
                        ' False.
                        clsPrint.pPrint = True
                        ' The privacy and result filters are read from the screen at click time.
                        clsPrint.pPrivacy = rdo012RALMEVO030F010.Checked
                        clsPrint.pOkPrint = chk007RALMEVO030F010.Checked
                        clsPrint.pErrprint = chk008RALMEVO030F010.Checked
                        clsPrint.pSlightErrPrint = chk009RALMEVO030F010.Checked
                        clsPrint.exeReport()
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            btn = Nothing
            ' clsPrint is still Nothing when no entry matched or when an error came before the
            ' assignment, and Dispose is skipped in that case.
            If clsPrint IsNot Nothing Then
                clsPrint.Dispose()
            End If
            clsPrint = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "印刷プレビューボタンクリック"
    ''' <summary>
    ''' Same flow as printBtn_Click, except that the clicked button is compared with each entry's
    ''' preview button instead of its print button.
    ''' </summary>
    Private Sub printPreviewBtn_Click(sender As Object, e As EventArgs)
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "印刷プレビューボタンクリック Start")

        Dim btn As Button = Nothing
        Dim clsPrint As RALMEVO010R000 = Nothing
        Try

            If lstLendInfo Is Nothing Then
                ' 貸出情報が取れなかった場合は、処理を終了する。
                Return
            End If


            Me.Cursor = Cursors.WaitCursor


            btn = DirectCast(sender, Button)

            For Each lendInfo As clsLendInfo In lstLendInfo
                If lendInfo.btnPrintPreview IsNot Nothing Then
                    If lendInfo.btnPrintPreview.Name = btn.Name Then
                        clsPrint = lendInfo.clsPrint
                        clsPrint.Form = Me
                        clsPrint.pPrint = False
                        clsPrint.pPrivacy = rdo012RALMEVO030F010.Checked
                        clsPrint.pOkPrint = chk007RALMEVO030F010.Checked
                        clsPrint.pErrprint = chk008RALMEVO030F010.Checked
                        clsPrint.pSlightErrPrint = chk009RALMEVO030F010.Checked
                        clsPrint.exeReport()
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            btn = Nothing
            If clsPrint IsNot Nothing Then
                clsPrint.Dispose()
            End If
            clsPrint = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "氏名変更患者の印刷"
#Region "印刷ボタンクリック"
    ''' <summary>
    ''' Runs the entry's name-change report. Unlike the ordinary print handlers, it passes none of
    ''' the screen's privacy or result options. It sets only pPrint and the entry's ChangeNameDerimi
    ''' value.
    ''' </summary>
    Private Sub printChangeNameBtn_Click(sender As Object, e As EventArgs)
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "氏名変更患者印刷ボタンクリック Start")

        Dim btn As Button = Nothing
        Dim clsPrint As RALMEVO010R000 = Nothing
        ' Holds the same object as clsPrint, seen as RALMEVO010R090 so that pDerimi can be set. It
        ' is not disposed separately.
        Dim clsPrint90 As RALMEVO010R090
        Try

            If lstLendInfo Is Nothing Then
                ' 貸出情報が取れなかった場合は、処理を終了する。
                Return
            End If

            Me.Cursor = Cursors.WaitCursor


            btn = DirectCast(sender, Button)

            For Each lendInfo As clsLendInfo In lstLendInfo
                If lendInfo.btnChangeNamePrint IsNot Nothing Then
                    If lendInfo.btnChangeNamePrint.Name = btn.Name Then
                        clsPrint = lendInfo.clsChangeNamePrint
                        clsPrint.Form = Me
                        clsPrint.pPrint = True
                        ' DirectCast throws if the entry's name-change report is not an
                        ' RALMEVO010R090. The Catch below passes that to ErrorProc.
                        clsPrint90 = DirectCast(clsPrint, RALMEVO010R090)
                        ' pDerimi is taken from the matched entry and set before exeReport, so the
                        ' run uses that entry's value.
                        clsPrint90.pDerimi = lendInfo.ChangeNameDerimi
                        clsPrint.exeReport()
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            btn = Nothing
            If clsPrint IsNot Nothing Then
                clsPrint.Dispose()
            End If
            clsPrint = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "印刷プレビューボタンクリック"
    ''' <summary>
    ''' Mirrors printChangeNameBtn_Click. It matches the entry's name-change preview button and sets
    ''' pPrint to False.
    ''' </summary>
    Private Sub printPreviewChangeNameBtn_Click(sender As Object, e As EventArgs)
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "氏名変更患者印刷プレビューボタンクリック Start")

        Dim btn As Button = Nothing
        Dim clsPrint As RALMEVO010R000 = Nothing
        Dim clsPrint90 As RALMEVO010R090
        Try

            If lstLendInfo Is Nothing Then
                ' 貸出情報が取れなかった場合は、処理を終了する。
                Return
            End If


            Me.Cursor = Cursors.WaitCursor


            btn = DirectCast(sender, Button)

            For Each lendInfo As clsLendInfo In lstLendInfo
                If lendInfo.btnChangeNamePrintPreview IsNot Nothing Then
                    If lendInfo.btnChangeNamePrintPreview.Name = btn.Name Then
                        clsPrint = lendInfo.clsChangeNamePrint
                        clsPrint.Form = Me
                        clsPrint.pPrint = False
                        clsPrint90 = DirectCast(clsPrint, RALMEVO010R090)
                        clsPrint90.pDerimi = lendInfo.ChangeNameDerimi
                        clsPrint.exeReport()
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            btn = Nothing
            If clsPrint IsNot Nothing Then
                clsPrint.Dispose()
            End If
            clsPrint = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region
#End Region

#Region "グリッドのセルクリック"
    ''' <summary>
    ''' Handles clicks on the print and preview image-button cells of a management-item grid. Each
    ''' accepted click builds a new RALMEVO030R010, fills it from the clicked row and the screen's
    ''' options, and runs it.
    ''' </summary>
    Private Sub dgv044RALMEVO030F010_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv044RALMEVO030F010.CellClick

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "セルクリックイベント Start")

        Dim btn As Button = Nothing
        Try

            If lstLendInfo Is Nothing Then
                ' 貸出情報が取れなかった場合は、処理を終了する。
                Return
            End If

            'スクロールバー対応 20140328 START
            If e.RowIndex <= -1 Then
                ' A column-header click reports RowIndex -1, so returning here keeps
                ' Rows(e.RowIndex) from being read with -1.
                Return
            End If
            'スクロールバー対応 20140328 END

            Me.Cursor = Cursors.WaitCursor

            '各種コントロールの値を取得する
            For Each lendInfo As clsLendInfo In lstLendInfo
                If lendInfo.dgvMngItem IsNot Nothing Then
                    ' sender is late-bound here. The grid is matched to its lending entry by
                    ' control Name, so grid names must be unique across entries.
                    If lendInfo.dgvMngItem.Name = sender.name Then
                        Dim strColName As String
                        ' A row-header click reports ColumnIndex -1. Columns(-1) then throws, and
                        ' the Catch passes the error to ErrorProc.
                        strColName = lendInfo.dgvMngItem.Columns(e.ColumnIndex).Name
                        ' The print and preview column names are held per entry, so one handler
                        ' serves grids whose columns are named differently.
                        If strColName = lendInfo.strPrint Then
                            '印刷対象セルの場合
                            If DirectCast(lendInfo.dgvMngItem.Rows(e.RowIndex).Cells(lendInfo.strPrint), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Enabled Then
                                ' Using disposes the report after exeReport, even if it throws.
                                Using rptRALMEVO030R010 As New RALMEVO030R010(Me)
                                    ' The report receives this form in its constructor and is
                                    ' separate from the report objects held by the lending
                                    ' entries.
                                    rptRALMEVO030R010.pPrint = True
                                    ' The item name fills {0}: an item named "A" gives the title
                                    ' "患者入退院歴から（A）".
                                    rptRALMEVO030R010.pTitleNm = String.Format(CST_TITLE_KJNY, lendInfo.dgvMngItem.Rows(e.RowIndex).Cells(lendInfo.strMngItem_Nm).Value.ToString())
                                    rptRALMEVO030R010.pPrivacy = rdo012RALMEVO030F010.Checked
                                    rptRALMEVO030R010.pOkPrint = chk007RALMEVO030F010.Checked
                                    rptRALMEVO030R010.pErrprint = chk008RALMEVO030F010.Checked
                                    rptRALMEVO030R010.pSlightErrPrint = chk009RALMEVO030F010.Checked
                                    ' The item code always comes from the fixed column
                                    ' CST_COL_HSP_MNGITEM_CD, while the other columns are named by
                                    ' the lending entry.
                                    rptRALMEVO030R010.pMngItem_Cd = lendInfo.dgvMngItem.Rows(e.RowIndex).Cells(CST_COL_HSP_MNGITEM_CD).Value.ToString()

                                    rptRALMEVO030R010.exeReport()
                                End Using
                            End If
                        ElseIf strColName = lendInfo.strPrintPreview Then
                            '印刷プレビュー対象セルの場合
                            If DirectCast(dgv044RALMEVO030F010.Rows(e.RowIndex).Cells(lendInfo.strPrintPreview), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Enabled Then
                                Using rptRALMEVO030R010 As New RALMEVO030R010(Me)
                                    rptRALMEVO030R010.pPrint = False
                                    rptRALMEVO030R010.pTitleNm = String.Format(CST_TITLE_KJNY, lendInfo.dgvMngItem.Rows(e.RowIndex).Cells(lendInfo.strMngItem_Nm).Value.ToString())

                                    rptRALMEVO030R010.pPrivacy = rdo012RALMEVO030F010.Checked
                                    rptRALMEVO030R010.pOkPrint = chk007RALMEVO030F010.Checked
                                    rptRALMEVO030R010.pErrprint = chk008RALMEVO030F010.Checked
                                    rptRALMEVO030R010.pSlightErrPrint = chk009RALMEVO030F010.Checked
                                    ' If the code cell's Value is Nothing, ToString throws, no
                                    ' report runs, and the error goes to ErrorProc.
                                    rptRALMEVO030R010.pMngItem_Cd = lendInfo.dgvMngItem.Rows(e.RowIndex).Cells(CST_COL_HSP_MNGITEM_CD).Value.ToString()

                                    rptRALMEVO030R010.exeReport()
                                End Using
                            End If
                        End If
                        ' Only the first grid with a matching name is handled, whichever column
                        ' was clicked.
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            ' Errors from the report or the cell lookups end here. By this point the Using block
            ' has already disposed the report.
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Both grids send content clicks and double clicks into one shared clickGridButton path.
    ''' </summary>
    Private Sub dgv044RALMEVO030F010_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv044RALMEVO030F010.CellContentClick, dgv086RALMEVO030F010.CellContentClick
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "セルコンテンツクリックイベント Start")

        ' CType throws when the sender is not a BT_DataGridView, and that error also reaches
        ' ErrorProc.
        Try
            ' A quick second click raises CellContentDoubleClick rather than CellContentClick, so
            ' both events go to clickGridButton and no press is lost.
            clickGridButton(CType(sender, TELREMEX.BT_DataGridView), e.RowIndex, e.ColumnIndex)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The cursor goes back to default even if clickGridButton fails.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub dgv044RALMEVO030F010_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv044RALMEVO030F010.CellContentDoubleClick, dgv086RALMEVO030F010.CellContentDoubleClick
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "セルコンテンツダブルクリックイベント Start")

        Try
            clickGridButton(CType(sender, TELREMEX.BT_DataGridView), e.RowIndex, e.ColumnIndex)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Keeps each row's print and preview buttons in step with the grid's Enabled state and the
    ''' row's selection.
    ''' </summary>
    Private Sub dgvRALMEVO030F010_EnabledChanged(sender As Object, e As EventArgs) Handles dgv044RALMEVO030F010.EnabledChanged, dgv086RALMEVO030F010.EnabledChanged
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "使用可／不可変更イベント Start")

        Try

            If lstLendInfo Is Nothing Then
                ' 貸出情報が取れなかった場合は、処理を終了する。
                Return
            End If

            ' sender is late-bound, so the grid is found by Name, the same way as in the
            ' cell-click handler.
            For Each lendInfo As clsLendInfo In lstLendInfo
                If lendInfo.dgvMngItem IsNot Nothing AndAlso _
                   lendInfo.dgvMngItem.Name = sender.name Then
                    ' Every row is visited, so the work grows with the row count each time Enabled
                    ' changes.
                    For Each row As DataGridViewRow In lendInfo.dgvMngItem.Rows
                        With row
                            ' EnabledChanged fires after the property changes, so Enabled here
                            ' already holds the new value.
                            If lendInfo.dgvMngItem.Enabled = True Then

                                '使用可能に設定された場合
                                CType(.Cells(lendInfo.strSelected), DataGridViewCheckBoxCell).FlatStyle = FlatStyle.Standard

                                ' CStr(-1) is "-1". A Boolean True in the cell would give "True"
                                ' and leave the buttons off, so the selection cell must hold -1
                                ' for its row to be printable.
                                If DirectCast(.Cells(lendInfo.strSelected), DataGridViewCheckBoxCell).Value.ToString = CStr(-1) Then
                                    ' Enabled and fore colour are set together, so a button's look
                                    ' always matches whether it can be pressed.
                                    CType(.Cells(lendInfo.strPrint), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Enabled = True
                                    CType(.Cells(lendInfo.strPrint), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Style.ForeColor = CST_COL_ENABLEDFORECOLOR
                                    CType(.Cells(lendInfo.strPrintPreview), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Enabled = True
                                    CType(.Cells(lendInfo.strPrintPreview), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Style.ForeColor = CST_COL_ENABLEDFORECOLOR
                                Else
                                    CType(.Cells(lendInfo.strPrint), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Enabled = False
                                    CType(.Cells(lendInfo.strPrint), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Style.ForeColor = CST_COL_DISABLEDFORECOLOR
                                    CType(.Cells(lendInfo.strPrintPreview), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Enabled = False
                                    CType(.Cells(lendInfo.strPrintPreview), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Style.ForeColor = CST_COL_DISABLEDFORECOLOR

                                End If
                            Else

                                '使用不可能に設定された場合
                                CType(.Cells(lendInfo.strSelected), DataGridViewCheckBoxCell).FlatStyle = FlatStyle.Flat  ' Popup: Mono's DataGridViewCheckBoxCell throws for it

                                ' A disabled grid turns both buttons off in every row, whatever
                                ' the selection.
                                CType(.Cells(lendInfo.strPrint), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Enabled = False
                                CType(.Cells(lendInfo.strPrint), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Style.ForeColor = CST_COL_DISABLEDFORECOLOR
                                CType(.Cells(lendInfo.strPrintPreview), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Enabled = False
                                CType(.Cells(lendInfo.strPrintPreview), TELREMEX.BT_DataGridView.DataGridViewImageButtonCell).Style.ForeColor = CST_COL_DISABLEDFORECOLOR

                            End If

                        End With
                    Next
                    ' Only the first entry with a matching grid name is updated.
                    Exit For
                End If
            Next

        Catch ex As Exception
            ' An error stops the row loop, so rows after the failing one keep their previous
            ' button state.
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the screen as cancelled, passes the flag to the owner, and always ends the screen
    ''' through EndProc.
    ''' </summary>
    Private Sub CancelProc()
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "画面開設中止 Start")

        ' DirectCast throws when the owner is not a frmBase. cancelFlg is already True by then.
        Try
            '中止フラグをセット
            cancelFlg = True

            'isnull用（nullをチェック）
            If Owner Is Nothing Then
            Else
                '親フォームへキャンセルフラグを渡す
                DirectCast(Owner, TELREMEX.frmBase).setCancelFlg(True)
            End If


        Catch ex As Exception
            ' Throw keeps the original stack. The Finally still calls EndProc first.
            Throw
        Finally
            ' Because cancelFlg was set first, any FormClosing that follows from here skips
            ' SaveLastValue.
            EndProc()
        End Try


    End Sub
End Class
