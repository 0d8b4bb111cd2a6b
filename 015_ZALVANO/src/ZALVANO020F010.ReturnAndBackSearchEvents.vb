' Handlers for the return (返納督促) list grid dgv053 and its selection, sort, clear and report
' buttons, plus the back (返却督促) search area with grid dgv120. Checkbox and bulk-selection handlers
' commit the change, reapply row formatting with htDgvColNmReturn and refresh the count labels
' lbl049 and lbl051, so the grid, its bound table and the labels stay in step. The field pdtReturn
' is read back from dgv053.DataSource after each change, so other code in the class works on the
' table the grid currently shows. Report buttons first pass ChkPrintReturn, then create the report
' object inside Using so it is disposed even when printing throws. Each handler sends exceptions
' to ErrorProc, and each one that shows the wait cursor restores it in Finally, which also runs
' after an Exit Sub inside Try.
Imports System.Collections.Specialized
Imports BRIVIVEL
Imports TELREMEX
Imports MEN
Imports BCP

Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010

#Region "返納関連"

    '--- フォーム定義関連 -----------------------------------------------------------------------------


    '***********************************************************************************************
    ' Subroutine    : dgv053ZALVANO020F010_CellContentClick
    ' Function      : （返納督促）一覧セル内容クリック時の処理。
    '               :
    ' Param         : ByVal sender As Object, ByVal e As DataGridViewCellEventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/25　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub dgv053ZALVANO020F010_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv053ZALVANO020F010.CellContentClick
        log(TELREMEX.clsSysMst.logLevel.DBG, "dgv053ZALVANO020F010_CellContentClick", "（返納督促）一覧セル内容クリック時 Start")

        Try

            ' A click on the column header row arrives with RowIndex -1, so only data rows are
            ' handled and header clicks leave the grid and counts untouched.
            If e.RowIndex <= -1 Then Exit Sub

            Dim pstrColNm As String = dgv053ZALVANO020F010.Columns(e.ColumnIndex).Name
            ' Only the checkbox column c01 triggers a refresh; clicks on any other cell fall
            ' through to the empty Else branch.
            If pstrColNm = c01053ZALVANO020F010.Name Then

                ' A DataGridView checkbox toggled by the user stays in edit mode until committed,
                ' so without CommitEdit the formatting and counting below would still see the
                ' value from before this click.
                dgv053ZALVANO020F010.CommitEdit(DataGridViewDataErrorContexts.Commit)

                ' Formatting runs first and counting second, so the labels reflect the committed
                ' check state of every row, including the one just toggled.
                Call SetFormatGridRow(dgv053ZALVANO020F010, htDgvColNmReturn)
                Call SetCountDgv(dgv053ZALVANO020F010, lbl049ZALVANO020F010, lbl051ZALVANO020F010)
            Else
                'チェックボックス列以外は処理なし
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : dgv053ZALVANO020F010_CellContentDoubleClick
    ' Function      : （返納督促）一覧セルダブルクリック時の処理。
    '               :
    ' Param         : ByVal sender As Object, ByVal e As DataGridViewCellEventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/25　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub dgv053ZALVANO020F010_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv053ZALVANO020F010.CellContentDoubleClick
        log(TELREMEX.clsSysMst.logLevel.DBG, "dgv053ZALVANO020F010_CellContentDoubleClick", "（返納督促）一覧セルダブルクリック時 Start")

        Try

            ' This repeats the single-click path because a quick second click on a checkbox raises
            ' CellContentDoubleClick rather than another CellContentClick, and that toggle must
            ' still be committed and counted.
            If e.RowIndex <= -1 Then Exit Sub

            Dim pstrColNm As String = dgv053ZALVANO020F010.Columns(e.ColumnIndex).Name
            If pstrColNm = c01053ZALVANO020F010.Name Then

                dgv053ZALVANO020F010.CommitEdit(DataGridViewDataErrorContexts.Commit)

                Call SetFormatGridRow(dgv053ZALVANO020F010, htDgvColNmReturn)
                Call SetCountDgv(dgv053ZALVANO020F010, lbl049ZALVANO020F010, lbl051ZALVANO020F010)
            Else
                'チェックボックス列以外は処理なし
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : dgv053ZALVANO020F010_ColumnHeaderMouseClick
    ' Function      : （返納督促）カラムヘッダーをクリックした時に昇順、降順ソートする。
    '               :
    ' Param         : ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/25　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub dgv053ZALVANO020F010_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv053ZALVANO020F010.ColumnHeaderMouseClick

        log(TELREMEX.clsSysMst.logLevel.DBG, "dgv053ZALVANO020F010_ColumnHeaderMouseClick", "（返納督促）カラムヘッダクリック時 Start")

        ' The wait cursor is set before Try, so the Finally block returns it to default even when
        ' one of the early Exit Sub checks below is taken.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

            Dim labelList As DataGridView = CType(sender, DataGridView)

            ' An empty grid has nothing to sort; the Exit Sub inside Try still runs Finally, so
            ' the cursor is restored.
            If labelList.Rows.Count <= 0 Then Exit Sub
            ' Columns whose SortMode is Automatic or NotSortable are skipped, so only columns
            ' configured as Programmatic go through cliGridSort; an Automatic column is sorted by
            ' the grid itself.
            If labelList.Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then Exit Sub

            '列ヘッダ文字列の取得（ソートに用いる）
            Dim strHeaderName As String = labelList.Columns(e.ColumnIndex).DataPropertyName

            'ソート条件を設定
            SetGridSortCriteriaReturn(strHeaderName)
            ' The sort key is the bound DataTable column name from DataPropertyName, not the
            ' header text, and SetGridSortCriteriaReturn has already recorded it before SortRow
            ' runs.
            cliGridSort.SortRow(labelList, strHeaderName, e.ColumnIndex)   'ソート実行
            ' Sorting reorders the rows, so row formatting is applied again afterwards to match
            ' the new order.
            Call SetFormatGridRow(dgv053ZALVANO020F010, htDgvColNmReturn)


        Catch exm As System.Exception
            ErrorProc(exm, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn044ZALVANO020F010_Click
    ' Function      : （返納督促）全選択ボタンをクリックした時に一覧を全選択状態にする。
    '               :
    ' Param         : ByVal sender As System.Object, ByVal e As System.EventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2010/06/20　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn044ZALVANO020F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn044ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn044ZALVANO020F010_Click", "（返納督促）全選択クリック時 Start")
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            ' Writes "1" into the selection column named in htDgvColNmReturn for every row; the
            ' clear-all button passes "0" through the same routine.
            SetAllRowEqualValue(dgv053ZALVANO020F010, htDgvColNmReturn, "1")
            ' pdtReturn is refreshed from the grid's DataSource so the form field points at the
            ' table that now carries the new check values; CType gives Nothing when no table is
            ' bound.
            pdtReturn = CType(dgv053ZALVANO020F010.DataSource, DataTable)
            ' Counting happens after the update, so the labels show every row as selected here and
            ' none in the clear-all handler.
            Call SetCountDgv(dgv053ZALVANO020F010, lbl049ZALVANO020F010, lbl051ZALVANO020F010)
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn045ZALVANO020F010_Click
    ' Function      : （返納督促）全解除ボタンをクリックした時に一覧を全未選択状態にする。
    '               :
    ' Param         : ByVal sender As System.Object, ByVal e As System.EventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2010/06/20　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn045ZALVANO020F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn045ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn045ZALVANO020F010_Click", "（返納督促）全解除クリック時 Start")
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            ' Same steps as select-all but with "0", leaving every row unselected; the pdtReturn
            ' refresh and recount follow in the same order.
            SetAllRowEqualValue(dgv053ZALVANO020F010, htDgvColNmReturn, "0")
            pdtReturn = CType(dgv053ZALVANO020F010.DataSource, DataTable)
            Call SetCountDgv(dgv053ZALVANO020F010, lbl049ZALVANO020F010, lbl051ZALVANO020F010)
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn046ZALVANO020F010_Click
    ' Function      : （返納督促）並べ替えボタンをクリックした時の処理。
    '               :               
    ' Param         : 
    ' Return        : 
    ' Member of     : 
    ' History       : 2010/06/20　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn046ZALVANO020F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn046ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn046ZALVANO020F010_Click", "（返納督促）並べ替えクリック時 Start")

        Try

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' OrderedDictionary keeps insertion order, so the keys reach BRIVIVEL020F010 in the
            ' order they are added below; each key is a column's DataPropertyName and each value
            ' its header text.
            Dim pHtOrder As OrderedDictionary = New OrderedDictionary(0)

            ' Order values come in pairs sharing one preset: MainChRepresentativeDoctor_UnitCh
            ' gives c06 then c12, MainChRepresentativeDoctor_UnitDoctor gives c12 then c06, and
            ' the Dept, MainWard and SummaryMaker cases add a single key.
            Select Case GetReturnOrder()
                Case Enum_ReturnOrder.MainChRepresentativeDoctor_UnitCh, Enum_ReturnOrder.EachChRepresentativeDoctor_UnitCh  '時系列-病区
                    pHtOrder.Add(c06053ZALVANO020F010.DataPropertyName, c06053ZALVANO020F010.HeaderText)
                    pHtOrder.Add(c12053ZALVANO020F010.DataPropertyName, c12053ZALVANO020F010.HeaderText)
                Case Enum_ReturnOrder.MainChRepresentativeDoctor_UnitDoctor, Enum_ReturnOrder.EachChRepresentativeDoctor_UnitDoctor  '病区-時系列
                    pHtOrder.Add(c12053ZALVANO020F010.DataPropertyName, c12053ZALVANO020F010.HeaderText)
                    pHtOrder.Add(c06053ZALVANO020F010.DataPropertyName, c06053ZALVANO020F010.HeaderText)
                Case Enum_ReturnOrder.MainChDept, Enum_ReturnOrder.EachDept  '患者番号-時系列
                    pHtOrder.Add(c06053ZALVANO020F010.DataPropertyName, c06053ZALVANO020F010.HeaderText)
                Case Enum_ReturnOrder.MainChMainWard, Enum_ReturnOrder.EachChMainWard  '患者氏名-時系列
                    pHtOrder.Add(c07053ZALVANO020F010.DataPropertyName, c07053ZALVANO020F010.HeaderText)
                Case Enum_ReturnOrder.SummaryMaker  '医師-病区-時系列-患者氏名
                    pHtOrder.Add(c16053ZALVANO020F010.DataPropertyName, c16053ZALVANO020F010.HeaderText)
                Case Else
                    ' Any other order value passes Nothing instead of an empty dictionary, so the
                    ' sort form receives no preset at all.
                    pHtOrder = Nothing
            End Select

            ' The grid object itself is passed together with the preset, and the third argument is
            ' Nothing for this list.
            Me.nextForm(New BRIVIVEL020F010(dgv053ZALVANO020F010, pHtOrder, Nothing))
            pHtOrder = Nothing

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn047ZALVANO020F010_Click
    ' Function      : （返納督促）選択外クリアボタンをクリックした時の処理。
    '               :
    ' Param         : ByVal sender As Object, ByVal e As System.EventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/25　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn047ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn047ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn047ZALVANO020F010_Click", "（返納督促）選択外クリアクリック時 Start")
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            ' The table is taken from the grid's current DataSource rather than from the earlier
            ' value of pdtReturn.
            pdtReturn = CType(dgv053ZALVANO020F010.DataSource, DataTable)
            ' With no table bound, as before any data has been extracted, the handler does
            ' nothing.
            If Not pdtReturn Is Nothing Then
                '抽出されているデータの選択解除アイテムをクリア
                pdtReturn = DelUnSelectRow(pdtReturn)
                ' DelUnSelectRow returns a table that replaces pdtReturn and is bound again;
                ' rebinding recreates the grid rows and drops their styles, so formatting is
                ' reapplied straight after.
                dgv053ZALVANO020F010.DataSource = pdtReturn
                Call SetFormatGridRow(dgv053ZALVANO020F010, htDgvColNmReturn)

                '前回印刷のクリアと結果の再表示
                SetControlPrintReturn()
                ' Counts here come from the DataTable through SetCount, not from the grid through
                ' SetCountDgv as in the checkbox handlers.
                SetCount(pdtReturn, lbl049ZALVANO020F010, lbl051ZALVANO020F010)

                ' When no row was selected the table is now empty, so focus moves to btn028;
                ' otherwise focus stays where it was.
                If pdtReturn.Rows.Count = 0 Then btn028ZALVANO020F010.Focus()
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn048ZALVANO020F010_Click
    ' Function      : （返納督促）全クリアボタンをクリックした時の処理。
    '               :
    ' Param         : ByVal sender As Object, ByVal e As System.EventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/25　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn048ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn048ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn048ZALVANO020F010_Click", "（返納督促）全クリアクリック時 Start")

        Try
            pdtReturn = CType(dgv053ZALVANO020F010.DataSource, DataTable)
            ' ClearDataReturn runs only when a table is bound; this handler does not switch to the
            ' wait cursor, unlike the selective clear above.
            If Not pdtReturn Is Nothing Then
                Call ClearDataReturn()
                ' Focus moves to btn028 after the clear, the same target as the empty-table case
                ' of the selective clear.
                btn028ZALVANO020F010.Focus()
            Else
                '抽出されているデータが無ければ何もしない
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn057ZALVANO020F010_Click
    ' Function      : （返納督促）「返納督促件数集計票」ボタンをクリックした時に帳票クラス（ZALVANO020E020,ZALVANO020E030）を呼び出す。
    ' Param         : 
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/10　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn057ZALVANO020F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn057ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn057ZALVANO020F010_Click", "（返納督促）返納督促件数集計票クリック時 Start")

        Try

            ' ChkPrintReturn is checked before the wait cursor is shown, so a refused request
            ' leaves the cursor as it was; Finally sets it to default in either case.
            If Not ChkPrintReturn() Then Exit Sub

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Only the two date/ward orders use ZALVANO020E020. Every other order value, including any
            ' that may be added later, goes to ZALVANO020E030.
            Select Case GetReturnOrder()
                Case Enum_ReturnOrder.MainChRepresentativeDoctor_UnitCh, Enum_ReturnOrder.EachChRepresentativeDoctor_UnitCh  '時系列-病区
                    ' Using disposes the report object at End Using, or while an exception from
                    ' exePutCount propagates, before ErrorProc reports it.
                    Using objZALVANO020E020 As ZALVANO020E020 = New ZALVANO020E020(Me)
                        If objZALVANO020E020.exePutCount() = True Then
                            '登録処理が正しく行われた場合はDBコミットを行う
                        End If
                    End Using
                Case Else
                    ' ZALVANO020E030 is constructed with the form itself, the same argument
                    ' ZALVANO020E020 receives, and is called through the same exePutCount method.
                    Using objZALVANO020E030 As ZALVANO020E030 = New ZALVANO020E030(Me)
                        If objZALVANO020E030.exePutCount() = True Then
                            '登録処理が正しく行われた場合はDBコミットを行う
                        End If
                    End Using
            End Select

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn061ZALVANO020F010_Click
    ' Function      : （返納督促）「返納督促件数医師別集計票」プレビューボタンをクリックした時に帳票クラス（ZALVANO020E070）を呼び出す。
    ' Param         : ByVal sender As Object, ByVal e As EventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/10　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn061ZALVANO020F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn061ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn061ZALVANO020F010_Click", "（返納督促）返納督促件数医師別集計票プレビュークリック時 Start")

        Try

            If Not ChkPrintReturn() Then Exit Sub

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The only difference from the print button handler below is the argument to exePrint:
            ' False here for preview, True there for printing.
            Using objZALVANO020E070 As ZALVANO020E070 = New ZALVANO020E070(Me)
                If objZALVANO020E070.exePrint(False) = True Then
                    '登録処理が正しく行われた場合はDBコミットを行う
                End If
            End Using

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn062ZALVANO020F010_Click
    ' Function      : （返納督促）「返納督促件数医師別集計票」印刷ボタンをクリックした時に帳票クラス（ZALVANO020E070）を呼び出す。
    ' Param         : ByVal sender As Object, ByVal e As EventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/10　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn062ZALVANO020F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn062ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn062ZALVANO020F010_Click", "（返納督促）返納督促件数医師別集計票印刷クリック時 Start")

        Try

            If Not ChkPrintReturn() Then Exit Sub

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Using objZALVANO020E070 As ZALVANO020E070 = New ZALVANO020E070(Me)
                ' Same flow as the preview handler, including the ChkPrintReturn gate and Using
                ' disposal; only the True argument differs, so the two handlers must change
                ' together.
                If objZALVANO020E070.exePrint(True) = True Then
                    '登録処理が正しく行われた場合はDBコミットを行う
                End If
            End Using

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : rdo066ZALVANO020F010_CheckedChanged
    ' Function      : （返納督促）一覧区分のラジオボタンのCheckedChangedイベントハンドル
    ' Param         : ByVal sender As Object, ByVal e As EventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/10　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub rdo066ZALVANO020F010_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdo066ZALVANO020F010.CheckedChanged

        ' CheckedChanged can fire while the form is still being built, before its window handle
        ' exists; those calls return at once so no print controls are touched during setup.
        If Not Me.IsHandleCreated Then Exit Sub
        Dim objChk As RadioButton
        objChk = CType(sender, RadioButton)

        ' A focused button means the user changed it and is logged at DBG; a change made in code
        ' while the button lacks focus is logged at NRM.
        If objChk.Focused Then
            log(TELREMEX.clsSysMst.logLevel.DBG, "rdo066ZALVANO020F010_CheckedChanged", "（返納督促）一覧種別選択時 Start")
        Else
            log(TELREMEX.clsSysMst.logLevel.NRM, "rdo066ZALVANO020F010_CheckedChanged", "（返納督促）一覧種別選択時 Start")
        End If

        Try
            ' CheckedChanged fires both when this button turns on and when it turns off; the print
            ' controls are refreshed only when it turns on.
            If objChk.Checked Then
                SetControlPrintReturn()
            End If

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn068ZALVANO020F010_Click
    ' Function      : （返納督促）一覧頭書きボタンをクリックした時に画面設定（BRIVIVEL050F010）を呼び出す。
    ' Param         : 
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/10　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn068ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn068ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn068ZALVANO020F010_Click", "（返納督促）一覧頭書きクリック時 Start")

        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The list identification passed is Enum_IdentificationNo.No_Return, selecting the
            ' return list for the header settings.
            Call ExeShownBRIVIVEL050F010(clsZALVANO020F010.Enum_IdentificationNo.No_Return)

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn069ZALVANO020F010_Click
    ' Function      : （返納督促）「返納督促」プレビューボタンをクリックした時に帳票クラス呼出(ZALVANO020E010,ZALVANO020R010)する。
    ' Param         : 
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/10　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn069ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn069ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn069ZALVANO020F010_Click", "（返納督促）一覧プレビュークリック時 Start")

        Try

            If Not ChkPrintReturn() Then Exit Sub

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' rdo067 (detailed list, ZALVANO020E010) is tested before rdo066 (list,
            ' ZALVANO020R010); if neither is checked no report is produced, even though
            ' ChkPrintReturn has passed.
            If rdo067ZALVANO020F010.Checked Then        '一覧区分:一覧（詳細）

                Using objZALVANO020E010 As ZALVANO020E010 = New ZALVANO020E010(Me)
                    If objZALVANO020E010.exePrint(False) = True Then '----- プレビュー用処理を行う時はパラメータをFalse指定
                        '登録処理が正しく行われた場合はDBコミットを行う
                    End If
                End Using

                '一覧区分:一覧
            ElseIf rdo066ZALVANO020F010.Checked Then

                ' The plain list uses a different class and method, exeReport, with the same
                ' convention of False for preview.
                Using objZALVANO020R010 As ZALVANO020R010 = New ZALVANO020R010(Me)
                    If objZALVANO020R010.exeReport(False) = True Then '----- プレビュー用処理を行う時はパラメータをFalse指定
                        '登録処理が正しく行われた場合はDBコミットを行う
                    End If
                End Using

            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn070ZALVANO020F010_Click
    ' Function      : （返納督促）「返納督促」印刷ボタンをクリックした時に帳票クラス呼出(ZALVANO020E010,ZALVANO020R010)する。
    ' Param         : 
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/10　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn070ZALVANO020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn070ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn070ZALVANO020F010_Click", "（返納督促）一覧印刷クリック時 Start")

        Try

            If Not ChkPrintReturn() Then Exit Sub

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Same branch order as the preview handler with True instead of False, so a new list
            ' type has to be added to both handlers.
            If rdo067ZALVANO020F010.Checked Then        '一覧区分:一覧（詳細）

                Using objZALVANO020E010 As ZALVANO020E010 = New ZALVANO020E010(Me)
                    If objZALVANO020E010.exePrint(True) = True Then '----- 印刷処理を行う時はパラメータをTrue指定
                        '登録処理が正しく行われた場合はDBコミットを行う
                    End If
                End Using

                '一覧区分:一覧
            ElseIf rdo066ZALVANO020F010.Checked Then

                Using objZALVANO020R010 As ZALVANO020R010 = New ZALVANO020R010(Me)
                    If objZALVANO020R010.exeReport(True) = True Then '----- 印刷処理を行う時はパラメータをTrue指定
                        '登録処理が正しく行われた場合はDBコミットを行う
                    End If
                End Using

            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn104ZALVANO020F010_Click
    ' Function      : （返却督促）「ＯＫ＋検索」ボタンをクリックした時の処理。
    '               : 
    ' Param         : ByVal sender As Object, ByVal e As System.EventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/10　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn104ZALVANO020F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn104ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "rdo011ZALVANO020F010_CheckedChanged", "（返却督促）条件検索クリック時 Start")

        Try
            ' With all five lending-item checkboxes chk084 to chk088 unchecked, message E0014
            ' naming 貸出物 is shown and the handler leaves before the wait cursor is set.
            If chk084ZALVANO020F010.Checked = False AndAlso
                chk085ZALVANO020F010.Checked = False AndAlso
                chk086ZALVANO020F010.Checked = False AndAlso
                chk087ZALVANO020F010.Checked = False AndAlso
                chk088ZALVANO020F010.Checked = False Then
                'どれか１つに必須入力されている必要がある。
                Call showMsg("E0014", New String() {"貸出物", Nothing})
                Exit Sub
            End If
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' The search form is opened in eUrgedBack mode with the result of GetDspHspChForDetail
            ' and is stored in the field frmZALVANO020F020 rather than a local, replacing any
            ' instance referenced there before.
            frmZALVANO020F020 = New ZALVANO020F020(ZALVANO020F020.Enum_SrchExeMode.eUrgedBack, GetDspHspChForDetail())
            Me.nextForm(frmZALVANO020F020)

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : btn098ZALVANO020F010_Click
    ' Function      : （返却督促）検索ボタン押下時の処理。
    '               :
    ' Param         : ByVal sender As System.Object, ByVal e As System.EventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/10　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub btn098ZALVANO020F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn098ZALVANO020F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, "btn098ZALVANO020F010_Click", "（返却督促）検索ボタンクリック時 Start")

        Try
            ' ValidateChildren raises Validating on the child controls and returns False if any of
            ' them cancels, which stops the search before the condition check.
            If Not ValidateChildren() Then Exit Sub
            ' With chk091 checked, an empty nud092 is filled with "1" before ChkConditionBack
            ' runs, so the check and the search both see 1 instead of a blank.
            If chk091ZALVANO020F010.Checked AndAlso String.IsNullOrEmpty(nud092ZALVANO020F010.Text) Then nud092ZALVANO020F010.Text = "1"   'デフォルトの値をセット
            ' A failed check hands over to nextErrForm and returns before ClearDataBack, so the
            ' results already shown stay as they are.
            If Not ChkConditionBack() Then
                Call nextErrForm()
                Exit Sub
            End If

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' The clear comes before the fetch, and the formatting, print-control reset and counts
            ' below run whatever GetDataBack returns.
            Call ClearDataBack()
            Dim bln As Boolean = GetDataBack()
            Call SetFormatGridRow(dgv120ZALVANO020F010, htDgvColNmBack)

            '前回印刷のクリアと結果の再表示
            SetControlPrintBack()
            ' Counts are taken from the field pdtBack, so they reflect the table that field holds
            ' after GetDataBack.
            SetCount(pdtBack, lbl116ZALVANO020F010, lbl118ZALVANO020F010)

            '取得が行われていなければ以降の処理は行わない
            If Not bln Then Exit Sub
            ' Focus moves to the number field msk103 only when GetDataBack returned True; a False
            ' result has already exited with the counts shown.
            msk103ZALVANO020F010.Focus()

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : rdo100ZALVANO020F010_CheckedChanged
    ' Function      : （返却督促）患者番号の患者番号選択変更の処理。
    '               : 
    ' Param         : ByVal sender As Object, ByVal e As System.EventArgs
    ' Return        : 
    ' Member of     : 
    ' History       : 2014/06/10　[Develop]　新規作成
    '-----------------------------------------------------------------------------------------------
    Private Sub rdo100ZALVANO020F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo100ZALVANO020F010.CheckedChanged

        If Not Me.IsHandleCreated Then Exit Sub
        Dim objChk As RadioButton
        objChk = CType(sender, RadioButton)

        If objChk.Focused Then
            log(TELREMEX.clsSysMst.logLevel.DBG, "rdo100ZALVANO020F010_CheckedChanged", "（返却督促）患者番号選択変更時 Start")
        Else
            log(TELREMEX.clsSysMst.logLevel.NRM, "rdo100ZALVANO020F010_CheckedChanged", "（返却督促）患者番号選択変更時 Start")
        End If

        Try
            If objChk.Checked Then
                ' The text is cleared before the mask mode changes, so a value typed under the old
                ' mask is not carried into the new one.
                msk103ZALVANO020F010.Text = Nothing

                ' Select Case True takes the first branch whose expression is True: rdo102 gives
                ' ESLIP, then rdo101 gives BYOREKI, and any other state falls back to PID.
                Select Case True
                    Case rdo102ZALVANO020F010.Checked
                        msk103ZALVANO020F010.MaskMode = BT_Mask.Enm_MaskMode.ESLIP
                    Case rdo101ZALVANO020F010.Checked
                        msk103ZALVANO020F010.MaskMode = BT_Mask.Enm_MaskMode.BYOREKI
                    Case Else
                        msk103ZALVANO020F010.MaskMode = BT_Mask.Enm_MaskMode.PID
                End Select

                ' Focus returns to msk103 so input can continue straight away under the new mask.
                msk103ZALVANO020F010.Focus()
            End If

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        End Try

    End Sub

    '***********************************************************************************************
    ' Subroutine    : rdo107ZALVANO020F010_CheckedChanged
    ' Function      : （返却督促）督促先選択変更時の処理
    ' Param         : ByVal sender As Object, ByVal e As System.EventArgs
    ' Return        : なし
    ' Member of     : Event
    ' History       : 2011/04/28　督促先選択変更の場合のソート処理追加
    '               : 
    '***********************************************************************************************
    Private Sub rdo107ZALVANO020F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo107ZALVANO020F010.CheckedChanged

        If Not Me.IsHandleCreated Then Exit Sub
        Dim objChk As RadioButton
        objChk = CType(sender, RadioButton)

        If objChk.Focused Then
            log(TELREMEX.clsSysMst.logLevel.DBG, "rdo107ZALVANO020F010_CheckedChanged", "（返却督促）督促先選択変更時 Start")
        Else
            log(TELREMEX.clsSysMst.logLevel.NRM, "rdo107ZALVANO020F010_CheckedChanged", "（返却督促）督促先選択変更時 Start")
        End If

        ' The wait cursor is set before Try here, and Finally restores it whether or not the
        ' re-sort throws.
        Me.Cursor = Cursors.WaitCursor

        Try
            ' AndAlso short-circuits, so Rows is not read when the grid is Nothing; an empty grid
            ' or a button turning off skips the re-sort.
            If objChk.Checked AndAlso Not dgv120ZALVANO020F010 Is Nothing AndAlso dgv120ZALVANO020F010.Rows.Count > 0 Then
                Call SetReSortBack()
            End If
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

End Class
