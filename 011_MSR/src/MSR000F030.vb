' Lets the user send search results to print, to one of two Excel templates or to CSV by a saved
' output pattern. On load it fills the report-title and CSV-pattern combos from the database and
' fills both Excel slots from the IDs in ExcelID. It then loads the last saved values and enables
' the CSV button. The print, template and pattern buttons open child forms through nextForm;
' rcvData picks up each one on return by its screen ID, disposes it and refreshes the related
' controls. The Protected list, unit, template, CSV and work-key fields are only read here, apart
' from their initial values and being cleared on close. On a normal close the form deletes work
' data and saves the watched control values before handing control back to the owner.
Imports TELREMEX

Public Class MSR000F030

#Region "定数定義"
#Region "遷移先画面ID"
    ''' <summary>
    ''' rcvData compares the Key of the returned DictionaryEntry with these IDs to pick its branch,
    ''' so a child form returning under any other key is ignored there.
    ''' </summary>
    Private Const CST_SHOW_BRIVIVEL060F010 As String = "BRIVIVEL060F010"   '印刷ボタンクリックイベント
    Private Const CST_SHOW_MSR190F010 As String = "MSR190F010"   'EXCEL書式作成ボタンクリックイベント
    Private Const CST_SHOW_MSR200F010 As String = "MSR200F010"   '項目選択ボタンクリックイベント
#End Region
#End Region

#Region "列挙定数"
    ''' <summary>
    ''' Selects which controls chkInput validates; PRINT has no branch in chkInput, so it adds no
    ''' error there.
    ''' </summary>
    Private Enum ENUM_CHK_TARGET As Byte
        PRINT = 0
        EXCEL_1
        EXCEL_2
        CSV
    End Enum
#End Region

#Region "グローバル変数"
    '変数
    Private _Title As String = "検 索 結 果 出 力"
    '異動タブ用--------
    Protected pDgvList As DataGridView
    ''' <summary>
    ''' Both are passed on to MSR200F010 and clsMSRCsvOut; pLendUnit is also the UNIT_CD filter for
    ''' the CSV patterns and, on MSR160F020 and MSR170F020, the key for the saved last values.
    ''' </summary>
    Protected pLendItem As String = Nothing
    Protected pLendUnit As Integer = 0
    'Excelテンプレート
    Protected ExcelID As String() = {Nothing, Nothing}
    'CSV出力
    Protected CsvFile As String = Nothing

    'ワークデータクリア用
    Protected DelWorkKey As MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK = Nothing

    ''' <summary>
    ''' Child form references are kept so that rcvData can dispose the exact instance that returned;
    ''' a new one replaces the old on each button click.
    ''' </summary>
    Private frmBRIVIVEL060F010 As BRIVIVEL.BRIVIVEL060F010 = Nothing
    Private frmMSR190F010 As MSR190F010 = Nothing
    Private frmMSR200F010 As MSR200F010 = Nothing

    '最終設定値
    Private LastValueCtl As String() = Nothing
#End Region

#Region "フォームイベント"
    ''' <summary>
    ''' 画面ロードイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR000F030_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Skips the log, database and owner calls when the form is hosted in the designer.
        If DesignMode Then Exit Sub
        log(clsSysMst.logLevel.NRM, "MSR000F030_Load", "フォームロード START")

        ' Any load failure is reported and then CancelProc marks the owner cancelled and closes,
        ' so FormClosing then skips the work deletion and the saving of last values.
        Try
            'ボタン
            Dim bmp As TELREMEX.clsBmp = New TELREMEX.clsBmp
            Try
                Me.btn034MSR000F030.Image = bmp.getBmp(TELREMEX.clsBmp.Enum_BmpType.OpenFolder)
                ' Both browse buttons share the single bitmap loaded for the first one.
                btn042MSR000F030.Image = btn034MSR000F030.Image
            Catch ex As Exception
                Throw
            Finally
                bmp = Nothing
            End Try

            '帳票タイトルコンボ設定
            setCmbPrint()
            'ＣＳＶ出力パターンコンボ設定
            setCmbCsv()

            'EXCELファイル設定
            setInitExcel()

            '項目変更チェックリスト
            LastValueCtl = {cmb012MSR000F030.Name, txt031MSR000F030.Name, txt033MSR000F030.Name, txt039MSR000F030.Name, txt041MSR000F030.Name, cmb049MSR000F030.Name}
            '内容を最終変更内容に変更
            Select Case Me.Name
                Case "MSR160F020", "MSR170F020"
                    ' Only these two screens pass pLendUnit as a key, which keeps separate last
                    ' values per unit; FormClosing saves with the same key choice, and both places
                    ' must stay in step.
                    LoadLastValue(LastValueCtl, pLendUnit.ToString)
                Case Else
                    LoadLastValue(LastValueCtl, Nothing)
            End Select

            'ボタン制御
            'CSV実行ボタン制御
            setBtn051Style()

            '現在使用していないと思われるラジオボタンのタブアクセスを不可に設定
            '（それが原因で制御が入っているかもしれないので）
            rdo006MSR000F030.TabStop = False
            rdo007MSR000F030.TabStop = False

            ' Focus starts on the report-title combo.
            cmb012MSR000F030.Select()

        Catch ex As Exception
            ErrorProc(ex, True)
            ' CancelProc is reached only from this Catch, that is, only when opening the form
            ' failed.
            CancelProc()
        End Try

    End Sub

    Private Sub btn008MSR000F030_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn008MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "btn008MSR000F030_Click", "閉じるボタンクリックイベント START")
        Me.Cursor = Cursors.WaitCursor
        Try
            ' EndProc disables automatic validation before closing, so an invalid field cannot
            ' keep the form open.
            EndProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub MSR000F030_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.NRM, "MSR000F030_FormClosing", "フォームクローズ START")
        Try
            ' The owner's cancel flag is set by CancelProc when loading failed; in that case
            ' nothing was loaded to save and no work data is cleaned up.
            If CType(Owner, TELREMEX.frmBase).getCancelFlg = False Then
                'ワークデータの削除
                Try
                    ' Deletion and saving share one inner Try, so an error in either is reported
                    ' without stopping the owner handoff below; an error in delWork also skips the
                    ' save.
                    delWork()

                    Select Case Me.Name
                        Case "MSR160F020", "MSR170F020"
                            SaveLastValue(LastValueCtl, pLendUnit.ToString)
                        Case Else
                            SaveLastValue(LastValueCtl, Nothing)
                    End Select

                Catch ex As Exception
                    ErrorProc(ex, True)
                End Try
            End If

            ' The close flag is set whether or not the cancel branch ran.
            setCloseFlg()

            If Not Me.Owner Is Nothing Then
                With CType(Me.Owner, TELREMEX.frmBase)
                    .Select()
                    ' The owner is told this form returned CANSEL under its own name with an empty
                    ' value, and it gets focus back before the call.
                    .backForm(False, Enum_FormReturn.CANSEL, New DictionaryEntry(Me.Name, String.Empty))
                End With
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The Finally releases every reference field even when the handoff above failed.
            Me._Title = Nothing
            Me.pDgvList = Nothing
            Me.ExcelID = Nothing
            Me.CsvFile = Nothing

            Me.pLendItem = Nothing
            Me.pLendUnit = Nothing

            Me.LastValueCtl = Nothing

            Me.frmBRIVIVEL060F010 = Nothing
            Me.frmMSR190F010 = Nothing
            Me.frmMSR200F010 = Nothing
        End Try
    End Sub

#End Region

#Region "画面コントロールイベント"
    ''' <summary>
    ''' ラジオボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdobtn_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                        rdo007MSR000F030.Click, rdo006MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "rdobtn_click", "ラジオボタンクリック START")
        'ラジオボタンのクリックによるフォーカス取得制御
        'クリックによるフォーカス取得は可能だが、クリック後親コントロールにフォーカスを奪われるため
        'クリック後から親コントロールにフォーカスを取得出来ない
        'タブによるフォーカス取得は不可だが、クリック後親コントロールにフォーカスを奪われる前に
        'タブアクセスを無効にしているので、クリック前に親コントロールへフォーカスを取得可能
        Try
            ' Setting TabStop off on the clicked button lets focus pass to the parent control
            ' before the parent takes focus away after the click.
            Dim rdo As RadioButton = sender
            rdo.TabStop = False
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 印刷登録ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn013MSR000F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn013MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "btn013MSR000F030_Click", "印刷登録ボタンクリック START")

        Dim SerialNo As Integer = 0
        Dim PrintTitle As String = Nothing

        Try
            With cmb012MSR000F030
                ' With nothing picked from the list, serial 0 marks a title that has no entry in
                ' the list.
                If .SelectedIndex = -1 Then
                    SerialNo = 0
                    ' With nothing picked from the list, serial 0 goes to BRIVIVEL060F010 along with
                    ' the typed text, so a title that is not in the list can still be passed on.
                    PrintTitle = .Text
                Else
                    ' SelectedValue comes from the bound title table, so SerialNo holds whatever
                    ' value column that table exposes.
                    SerialNo = .SelectedValue
                    PrintTitle = .Text
                End If
            End With

            ' A new print form is built on each click; rcvData disposes it when it returns.
            frmBRIVIVEL060F010 = Nothing
            frmBRIVIVEL060F010 = New BRIVIVEL.BRIVIVEL060F010(SerialNo, PrintTitle)
            Call nextForm(frmBRIVIVEL060F010)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            SerialNo = 0
            PrintTitle = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' ファイルダイアログクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn034MSR000F030_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                btn034MSR000F030.Click, btn042MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "btn034MSR000F030_Click", "ファイルダイアログクリック START")

        Dim sc As BRIVIVEL.clsCom
        Dim targetCtl As TELREMEX.BT_TextBox

        Try
            '発生元に応じた遷移先を設定
            Select Case sender.name
                Case btn034MSR000F030.Name
                    targetCtl = txt033MSR000F030
                Case Else
                    targetCtl = txt041MSR000F030
            End Select

            sc = New BRIVIVEL.clsCom
            With sc
                '書式ファイル指定ダイアログを表示
                .setFileDialog(Me, targetCtl, {BRIVIVEL.clsCom.Enum_FileDialogType.eExcel})
            End With

            ' Focus moves to the path box once the dialog closes.
            targetCtl.Select()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            sc = Nothing
            targetCtl = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 書式作成ボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn035MSR000F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                btn035MSR000F030.Click, btn043MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "btn035MSR000F030_Click", "書式作成ボタンクリック START")

        Dim Excel As String = Nothing

        Try
            Dim inx As Integer
            ' Slot 0 pairs txt033 with ExcelID(0) and slot 1 pairs txt041 with ExcelID(1); rcvData
            ' later matches the returned ID against ExcelID to find the box to update.
            Select Case sender.name
                Case btn035MSR000F030.Name
                    inx = 0
                    Excel = txt033MSR000F030.Text
                Case Else
                    inx = 1
                    Excel = txt041MSR000F030.Text
            End Select

            frmMSR190F010 = Nothing
            frmMSR190F010 = New MSR190F010(Excel, ExcelID(inx))
            Call nextForm(frmMSR190F010)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Excel = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 初期値ボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn036MSR000F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                            btn036MSR000F030.Click, btn044MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "btn036MSR000F030_Click", "初期値ボタンクリック START")

        Try
            Select Case sender.name
                Case btn036MSR000F030.Name
                    ' Resets only the chosen slot from its database setting or its default; if
                    ' that slot's ID is empty, the boxes keep their text.
                    setInitExcel(0)
                    txt033MSR000F030.Select()
                Case Else
                    setInitExcel(1)
                    txt041MSR000F030.Select()
            End Select


        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' ＥＸＣＥＬボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn037MSR000F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn037MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "btn037MSR000F030_Click", "EXCEL実行ボタンクリック１ START")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' On failure chkInput has already shown the errors; Exit Sub still runs Finally, so
            ' the cursor is reset.
            If Not chkInput(ENUM_CHK_TARGET.EXCEL_1) Then
                '入力エラー
                Exit Sub
            End If

            ' In this class exeExcel does nothing and returns True, so the result changes nothing
            ' here.
            If exeExcel(ExcelID(0), txt031MSR000F030.Text, txt033MSR000F030.Text) Then
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' ＥＸＣＥＬ２ボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn045MSR000F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn045MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "btn045MSR000F030_Click", "EXCEL実行ボタンクリック２ START")

        Try
            Me.Cursor = Cursors.WaitCursor

            If Not chkInput(ENUM_CHK_TARGET.EXCEL_2) Then
                '入力エラー
                Exit Sub
            End If

            ' Slot 2 uses the second ID with the txt039 sheet name and the txt041 template path.
            If exeExcel(ExcelID(1), txt039MSR000F030.Text, txt041MSR000F030.Text) Then
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 項目選択ボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn050MSR000F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn050MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "btn050MSR000F030_Click", "ＣＳＶ登録ボタンクリック START")

        Try
            frmMSR200F010 = Nothing
            ' SelectedValue of the pattern combo is passed as is, so it is Nothing when no pattern
            ' is selected.
            frmMSR200F010 = New MSR200F010(CsvFile, pDgvList, cmb049MSR000F030.SelectedValue, rdo006MSR000F030.Checked, pLendItem, pLendUnit)
            Call nextForm(frmMSR200F010)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' ＣＳＶ実行ボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn051MSR000F030_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn051MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "btn051MSR000F030_Click", "CSV実行ボタンクリック START")

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Output runs only when a pattern is selected; the Using block disposes the writer
            ' even when output fails.
            If chkInput(ENUM_CHK_TARGET.CSV) Then
                Using CsvOut As New clsMSRCsvOut(Me.Name, rdo006MSR000F030.Checked, pLendItem, pLendUnit)
                    If CsvOut.exeCsvOut(Me, CsvFile, pDgvList, cmb049MSR000F030.SelectedValue) Then
                        ' The completion message with the output path appears only when exeCsvOut
                        ' returns True.
                        showMsg("I0006", {"CSV出力", "出力場所：" & CsvOut.getOutPath})   '出力場所を含めたメッセージを出力
                    End If
                End Using
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' パターン名コンボLeaveイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb049MSR000F030_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb049MSR000F030.Leave
        log(clsSysMst.logLevel.NRM, "cmb049MSR000F030_Leave", "パターン名コンボ_Leave START")

        Try
            'CSV実行ボタン制御
            setBtn051Style()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "閉じる処理"
    ''' <summary>
    ''' 閉じる処理 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub EndProc()
        log(clsSysMst.logLevel.NRM, "EndProc", "フォームを閉じる START")
        Try
            ' With automatic validation disabled, Close is not cancelled by a failing Validating
            ' handler on the focused control.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable
            Me.Close()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 画面開設中止処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub CancelProc()
        log(clsSysMst.logLevel.NRM, "CancelProc", "画面開設中止 START")
        Try
            ' The owner's cancel flag is what FormClosing reads to skip saving; the Finally closes
            ' the form even if setting the flag throws.
            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
        Catch ex As Exception
            Throw
        Finally
            EndProc()
        End Try
    End Sub
#End Region

#Region "EXCEL出力処理"
    ''' <summary>
    ''' EXCEL初期値設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setInitExcel(Optional idx As Integer = -1)
        log(clsSysMst.logLevel.NRM, "setInitExcel", "EXCEL初期値設定 START")
        Dim csts As BRIVIVEL.clsXTM_PRINTSETTING_EXCEL = Nothing
        Dim ExcelOneRec As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec = Nothing
        Dim sheet_nm As String = Nothing
        Dim file_nm As String = Nothing

        Try
            ' idx -1, the default, handles both slots; 0 or 1 handles just that one, so
            ' setInitExcel(1) skips i = 0.
            For i As Integer = 0 To 1
                If idx > -1 And i <> idx Then
                    'EXCELファイルの指定があり、指定ファイル以外なのでスキップ
                    Continue For
                End If

                ' A slot with no template ID is left as it is.
                If String.IsNullOrEmpty(ExcelID(i)) Then
                    Continue For
                End If

                csts = New BRIVIVEL.clsXTM_PRINTSETTING_EXCEL
                ExcelOneRec = csts.getExcelSettingOneRec(Me.Name, ExcelID(i))

                'シート名の設定
                If Not ExcelOneRec Is Nothing Then
                    sheet_nm = ExcelOneRec.SHEET_NM
                Else
                    sheet_nm = String.Empty
                End If

                'ファイル名の設定（ＤＢ又は初期値）
                If ExcelOneRec Is Nothing OrElse String.IsNullOrEmpty(ExcelOneRec.FILE_NM) Then
                    file_nm = My.Computer.FileSystem.CombinePath(clsSysMst.getTemplatePath, ExcelID(i) & ".xls")
                Else
                    file_nm = My.Computer.FileSystem.CombinePath(clsSysMst.getTemplatePath, ExcelOneRec.FILE_NM)
                End If

                Select Case i
                    Case 0
                        txt031MSR000F030.Text = sheet_nm
                        txt033MSR000F030.Text = file_nm
                    Case 1
                        txt039MSR000F030.Text = sheet_nm
                        txt041MSR000F030.Text = file_nm
                End Select

            Next

        Finally
            ExcelOneRec = Nothing
            csts = Nothing
            sheet_nm = Nothing
            file_nm = Nothing
        End Try
    End Sub
#End Region

#Region "画面初期化処理（2)"
    ''' <summary>
    ''' 帳票タイトルコンボ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setCmbPrint()
        log(clsSysMst.logLevel.NRM, "setCmbPrint", "帳票タイトルコンボ設定 START")
        Dim csts As BRIVIVEL.clsXTM_LEDGERSHEET_TITLE = Nothing

        Try
            csts = New BRIVIVEL.clsXTM_LEDGERSHEET_TITLE
            With cmb012MSR000F030
                ' The combo is bound to a copy, so it does not depend on the table held by csts.
                .DataSource = csts.getTitle(Me.Name).Copy
                .setDropDownWidth()
            End With

        Catch ex As Exception
            Throw
        Finally
            csts = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' ＣＳＶ出力パターンコンボ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setCmbCsv()
        log(clsSysMst.logLevel.NRM, "setCmbCsv", "ＣＳＶ出力パターンコンボ設定 START")
        Dim cdb As TELREMEX.clsDB
        Dim dt As DataTable

        Try
            ' Only patterns numbered above zero for this screen and unit are listed, in
            ' pattern-number order.
            cdb = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            Using cdb
                dt = New DataTable
                Using dt
                    'SQL文の作成と設定
                    With cdb
                        '実行するSQL文を設定
                        .setSQLDa("SELECT PTN_NO,PTN_NM  FROM MTM_SEARCH_CSV_PATTERN" & " WHERE SCREEN_CD = @SCREEN_CD" & "   AND UNIT_CD   = @UNIT_CD" & "   AND PTN_NO    > 0" & " ORDER BY PTN_NO", False)
                        'パラメータの設定
                        .setParamDa("@SCREEN_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@SCREEN_CD", Me.Name)
                        .setParamDa("@UNIT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        ' The unit is sent as text, so the default pLendUnit of 0 filters on "0".
                        .setValDa("@UNIT_CD", pLendUnit.ToString)

                        .execQueryDa(dt)    'SQLの実行
                    End With

                    With cmb049MSR000F030
                        ' Binds a copy because dt is disposed when the Using block ends.
                        .DataSource = dt.Copy
                        .setDropDownWidth()
                    End With

                End Using
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub setBtn051Style()
        log(clsSysMst.logLevel.NRM, "chgBtnEnabled", "実行ボタン入力可不可制御 START")

        Try
            'CSV出力パターン設定時以外は利用を不可とする
            With cmb049MSR000F030
                ' Tests the text, not the selection, so typed text enables the button even though
                ' chkInput still requires a selected item.
                If String.IsNullOrEmpty(.Text) Then
                    btn051MSR000F030.Enabled = False
                Else
                    btn051MSR000F030.Enabled = True
                End If
            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "入力チェック処理"
    ''' <summary>
    ''' 入力チェック処理()
    ''' </summary>
    ''' <remarks></remarks>
    Private Function chkInput(ByVal target As ENUM_CHK_TARGET) As Boolean
        log(clsSysMst.logLevel.NRM, "chkInput", "入力チェック処理 START")

        Try
            ' Every check for the target runs before errors are counted, so two empty Excel boxes
            ' give two entries in one error display.
            Select Case target
                Case ENUM_CHK_TARGET.EXCEL_1
                    chkEmpty(txt031MSR000F030, lbl030MSR000F030.Text)
                    chkEmpty(txt033MSR000F030, lbl032MSR000F030.Text)
                Case ENUM_CHK_TARGET.EXCEL_2
                    chkEmpty(txt039MSR000F030, lbl038MSR000F030.Text)
                    chkEmpty(txt041MSR000F030, lbl040MSR000F030.Text)
                Case ENUM_CHK_TARGET.CSV
                    With cmb049MSR000F030
                        If .SelectedIndex = -1 Then
                            addErrList("E0001", .Name, lbl048MSR000F030.Text, Nothing)
                        End If
                    End With
            End Select

            ' nextErrForm shows the collected errors, and False tells the caller to stop.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function

#Region "項目の入力チェック処理"
    ''' <summary>
    ''' 必須入力チェック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub chkEmpty(ByVal TextBox As TELREMEX.BT_TextBox, ByVal lbl As String)
        log(clsSysMst.logLevel.NRM, "chkEmpty", "必須入力チェック(text) START")

        Try
            With TextBox
                ' Only null or empty text fails; text made only of spaces passes.
                If String.IsNullOrEmpty(.Text) Then
                    addErrList("E0001", .Name, lbl, Nothing)
                End If
            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#End Region

#Region "検索結果出力　タブ用仮想メソッド"

    ''' <summary>
    ''' EXCEL出力処理
    ''' </summary>
    ''' <param name="id">Excel出力ID</param>
    ''' <param name="sheet">Excelシート名</param>
    ''' <param name="template">Excel書式</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function exeExcel(ByVal id As String, ByVal sheet As String, ByVal template As String, Optional ByVal path As String = Nothing) As Boolean

        Return True

    End Function

    ''' <summary>
    ''' ワークデータを削除する処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub delWork()
        log(clsSysMst.logLevel.NRM, "delWork", "ワークデータの削除 START")

        Try
            Using cdb As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '画面IDを基に該当のワークデータを削除する
                If Not DelWorkKey = Nothing Then
                    MRP.clsMRPCOMMON.DelWork(cdb, DelWorkKey, True)
                End If

                '余剰分のワークデータの削除
                If Not getDelWorkSql() Is Nothing Then
                    Dim SQL(), sqlStr As String
                    ' getDelWorkSql is called twice, so an override has to return the same array
                    ' each time; every statement runs with @HOST_NM bound to the host name
                    ' constant.
                    SQL = getDelWorkSql()

                    For inx As Integer = 0 To SQL.Length - 1
                        sqlStr = SQL(inx)

                        'SQL生成
                        With cdb
                            .setSQL(sqlStr, False)
                            .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)

                            .execNonQuery()
                        End With

                    Next
                End If

            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' ワークデータ削除処理のための個別SQL取得
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Function getDelWorkSql() As String()
        ' The base returns Nothing, so only the keyed deletion above runs.
        Return Nothing
    End Function

    ''' <summary>
    ''' 帳票タイトルを取得する処理
    ''' </summary>
    ''' <param name="deftext">取得する帳票タイトル情報</param>
    ''' <remarks>存在しない・取得できなかった場合は、初期設定をセットする</remarks>
    Protected Overridable Function getPrnTitle(ByVal deftext As String) As String
        log(clsSysMst.logLevel.NRM, "getPrnTitle", "帳票タイトルの取得 START")

        Try
            ' Uses the combo text, typed or selected; deftext is used only when that text is
            ' empty.
            Dim title As String = cmb012MSR000F030.Text
            If String.IsNullOrEmpty(title) Then title = deftext

            Return title
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "ファンクションキー制御"

    ''' <summary>
    ''' F12キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下処理 START")

        Me.Cursor = Cursors.WaitCursor
        Try
            ' F12 closes the form the same way as the close button.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable

            EndProc()

            Return True
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "受け取り処理"

    ''' <summary>
    ''' 遷移から戻って来た後の処理
    ''' </summary>
    ''' <param name="ret">戻り値を受け取る場合に使用</param>
    ''' <param name="de">値を受け取る場合に使用</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        log(clsSysMst.logLevel.NRM, "rcvData", "遷移から戻ってくる処理 START")
        Me.Cursor = Cursors.WaitCursor

        Try
            ' The key is the returning child's screen ID, compared with the constants above.
            Select Case de.Key
                Case CST_SHOW_BRIVIVEL060F010
                    ' The child is disposed first, whatever its return code.
                    If Not frmBRIVIVEL060F010 Is Nothing Then frmBRIVIVEL060F010.Dispose() : frmBRIVIVEL060F010 = Nothing
                    With cmb012MSR000F030
                        ' The title list is reloaded only on OK; the returned value is then
                        ' selected, or the selection is cleared when none came back.
                        If ret = Enum_FormReturn.OK Then
                            setCmbPrint()
                            If Not String.IsNullOrEmpty(de.Value) Then
                                .SelectedValue = de.Value
                            Else
                                .SelectedIndex = -1
                            End If
                        End If
                        .Select()
                    End With
                Case CST_SHOW_MSR190F010
                    If Not frmMSR190F010 Is Nothing Then frmMSR190F010.Dispose() : frmMSR190F010 = Nothing
                    '書式作成後の戻り
                    If IsArray(de.Value) Then
                        Dim values As String() = de.Value
                        If Not values.Length = 2 Then
                            'データに異常があれば返却、Defaultであれば次処理へ
                            Exit Sub
                        End If

                        ' The ID selects which box gets the path; an ID matching neither slot
                        ' changes nothing, and if both slots hold the same ID the first one wins.
                        Select Case values(0)
                            Case ExcelID(0)
                                If ret = Enum_FormReturn.OK Then
                                    txt033MSR000F030.Text = values(1)
                                End If
                                txt033MSR000F030.Select()
                            Case ExcelID(1)
                                If ret = Enum_FormReturn.OK Then
                                    txt041MSR000F030.Text = values(1)
                                End If
                                txt041MSR000F030.Select()
                        End Select

                    End If

                Case CST_SHOW_MSR200F010
                    If Not frmMSR200F010 Is Nothing Then frmMSR200F010.Dispose() : frmMSR200F010 = Nothing
                    With cmb049MSR000F030
                        If ret = Enum_FormReturn.OK Then
                            ' The patterns are reloaded only on OK, but even on cancel the
                            ' selection is set again to the returned value, or to the first item
                            ' when no value came back.
                            setCmbCsv()
                        End If
                        If .Items.Count = 0 Then
                            '候補がない場合は処理無し
                        Else
                            If Not String.IsNullOrEmpty(de.Value) Then
                                .SelectedValue = de.Value
                            Else
                                .SelectedIndex = 0
                            End If
                        End If
                        .Select()
                        ' The button state is refreshed after the selection change, since Leave
                        ' does not fire here.
                        setBtn051Style()
                    End With
            End Select

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
