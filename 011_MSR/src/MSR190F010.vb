' Lets the user choose an Excel template and an output name, then has the owning form build a
' workbook in a folder chosen by report id. The constructor stores the template path and report
' id. Load shows the template and works out the output folder with getPrivatePath. The create
' button validates the input, creates that folder, and calls the owner's exeExcel; on success it
' records the output path in RetVale. When the form closes, the id and RetVale go back to the
' owner through backForm, flagged OK or cancel.
Imports TELREMEX
Imports BRIVIVEL
Public Class MSR190F010

    ''' <summary>
    ''' Initial template path shown in the template text box; cleared on close.
    ''' </summary>
    Private Tempalte As String = Nothing
    ''' <summary>
    ''' Report id: it picks the output subfolder, is the fallback template name, and is returned to
    ''' the owner.
    ''' </summary>
    Private ExcelId As String = Nothing
    ''' <summary>
    ''' Full path of the workbook made by the create button; it stays Nothing until exeExcel
    ''' succeeds, which decides OK versus cancel on close.
    ''' </summary>
    Private RetVale As String = Nothing
    Sub New(ByVal pTemplate As String, ByVal pId As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Me.InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化タスクを追加します。
        Tempalte = pTemplate
        ExcelId = pId
        ' RetVale starts as Nothing so that closing without a successful create reports cancel to
        ' the owner.
        RetVale = Nothing
    End Sub

    Private Sub MSR190F010_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Call log(clsSysMst.logLevel.NRM, "MSR190F010_Load", "フォームロード START")

        Try

            '画像付きボタンにイメージセット
            Me.btn003MSR190F010.Image = New clsBmp().getBmp(clsBmp.Enum_BmpType.OpenFolder)
            '使用書式名
            txt002MSR190F010.Text = Tempalte
            ' The label holds the destination folder that the create button later creates and
            ' passes to exeExcel.
            lbl008MSR190F010.Text = getPrivatePath(ExcelId)

        Catch ex As Exception

            Call ErrorProc(ex, True)

            ' A failure while loading cancels the form after the error is handled, instead of
            ' leaving it half set up.
            Call CancelProc()

        End Try

    End Sub

    Private Sub MSR190F010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Call log(clsSysMst.logLevel.NRM, "MSR190F010_FormClosing", "フォームクローズ START")

        Try
            ' A form opened without an owner returns nothing to anyone.
            If Not Me.Owner Is Nothing Then

                Dim frmOwner As frmBase = CType(Me.Owner, frmBase)

                ' OK is reported only when the owner is not flagged as cancelled and a workbook
                ' was actually created. Either way the owner gets a DictionaryEntry keyed by this
                ' form's name, holding {ExcelId, RetVale}.
                If Not frmOwner.getCancelFlg AndAlso Not RetVale Is Nothing Then
                    frmOwner.backForm(False, frmBase.Enum_FormReturn.OK, New DictionaryEntry(Me.Name, New String() {ExcelId, RetVale}))
                Else
                    frmOwner.backForm(False, frmBase.Enum_FormReturn.CANSEL, New DictionaryEntry(Me.Name, New String() {ExcelId, RetVale}))
                End If

                frmOwner.Select()

                frmOwner = Nothing

            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            ' The fields are cleared only after backForm has already read ExcelId for the result.
            Tempalte = Nothing
            ExcelId = Nothing

        End Try
    End Sub

    '*****************************************************************************
    '処理概要: ファイルダイアログクリック
    '引 数：sender,e:標準のイベント引数
    '戻 値：なし
    '備 考：なし
    '*****************************************************************************
    Private Sub btn003MSR190F010_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles btn003MSR190F010.Click

        Call log(clsSysMst.logLevel.NRM, "btn033MSR000F030_Click", "ファイルダイアログクリック START")

        Dim cls As clsCom = Nothing

        Try
            cls = New clsCom()

            'ファイルダイアログ設定
            cls.setFileDialog(Me, txt002MSR190F010, clsCom.Enum_FileDialogType.eExcelBookOrTemplate)

            txt002MSR190F010.Select()

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            cls = Nothing

        End Try

    End Sub

    Private Sub btn004MSR190F010_Click(sender As System.Object, e As System.EventArgs) Handles btn004MSR190F010.Click

        Call log(clsSysMst.logLevel.NRM, "btn004MSR190F010_Click", "初期値ボタンクリック START")

        Dim xtm As clsXTM_PRINTSETTING_EXCEL = Nothing
        Dim dat As datXTM_PRINTSETTING_EXCEL_OneRec = Nothing

        Me.Cursor = Cursors.WaitCursor

        Try

            xtm = New clsXTM_PRINTSETTING_EXCEL()

            ' The saved setting is looked up by the owner form's name plus the report id, so this
            ' needs an owner.
            dat = xtm.getExcelSettingOneRec(Me.Owner.Name, ExcelId)

            If Not dat Is Nothing AndAlso Not String.IsNullOrEmpty(dat.FILE_NM) Then
                Me.txt002MSR190F010.Text = My.Computer.FileSystem.CombinePath(clsSysMst.getTemplatePath(), dat.FILE_NM)
            Else
                ' With no saved file name, the default is the template folder plus the id. For
                ' example, "MRP030E010" gives <template path>\MRP030E010.xls.
                Me.txt002MSR190F010.Text = My.Computer.FileSystem.CombinePath(clsSysMst.getTemplatePath(), ExcelId & ".xls")
            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            dat = Nothing
            xtm = Nothing

            Me.Cursor = Cursors.Default

        End Try

    End Sub
    Private Sub btn010MSR190F010_Click(sender As System.Object, e As System.EventArgs) Handles btn010MSR190F010.Click

        Call log(clsSysMst.logLevel.NRM, "btn010MSR190F010_Click", "作成ボタンクリック START")

        Me.Cursor = Cursors.WaitCursor

        Try

            If chkInput() Then
                '個別書式の一覧ごとの保存先フォルダ
                My.Computer.FileSystem.CreateDirectory(lbl008MSR190F010.Text)

                ' The owner must be an MSR000F030. It receives the id, the output name, the
                ' template path and the folder, and it returns whether creation succeeded.
                If DirectCast(Me.Owner, MSR000F030).exeExcel(ExcelId, txt006MSR190F010.Text, txt002MSR190F010.Text, lbl008MSR190F010.Text) Then
                    ' The stored path rebuilds what was created: for example, folder X and name
                    ' "abc" give X\abc.xls.
                    RetVale = My.Computer.FileSystem.CombinePath(lbl008MSR190F010.Text, txt006MSR190F010.Text & ".xls")
                End If
            End If
        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Private Function getPrivatePath(ByVal ExcelId As String) As String

        Call log(clsSysMst.logLevel.NRM, "getPrivatePath", "テンプレートフォルダ取得 START")

        Dim RetPath As String = Nothing
        Dim dirName As String = Nothing

        Try
            RetPath = clsSysMst.getTemplatePath()

            ' Without a template root there is no output folder; Nothing is returned and ends up
            ' in the label.
            If RetPath Is Nothing Then
                Return Nothing
            End If

            RetPath = My.Computer.FileSystem.CombinePath(clsSysMst.getTemplatePath(), "個別書式")

            ' Each known report id maps to a subfolder under <template path>\個別書式. For example,
            ' "MRP060E010" gives ...\個別書式\病名. Any unlisted id uses the 個別書式 folder itself.
            Select Case ExcelId
                Case "MRP030E010"
                    dirName = "基本"
                Case "MRP040E010"
                    dirName = "入退院"
                Case "MRP040E020"
                    dirName = "入退院（すべて）"
                Case "MRP050E020"
                    dirName = "科歴"
                Case "MRP050E030"
                    dirName = "科歴（すべて）"
                Case "MRP060E010"
                    dirName = "病名"
                Case "MRP070E010"
                    dirName = "手術"
                Case "MRP080E010"
                    dirName = "治療処置"
                Case "MRP090E010"
                    dirName = "検査"
                Case "MRP100E010"
                    dirName = "補足１"
                Case "MRP110E010"
                    dirName = "補足２"
                Case "MRP120E010"
                    dirName = "分娩"
                Case "MRP130E010"
                    dirName = "分娩児"
                Case "MRP140E010"
                    dirName = "救命救急"
                Case "MRP150E010"
                    dirName = "クリニカルパス"
                Case "MRP160E010"
                    dirName = "貸出物（患者）"
                Case "MRP160E020"
                    dirName = "貸出物（入退院）"
                Case "MRP160E030"
                    dirName = "貸出物（診療科）"
                Case "MRP170E010"
                    dirName = "貸出（患者）"
                Case "MRP170E020"
                    dirName = "貸出（入退院）"
                Case "MRP170E030"
                    dirName = "貸出（診療科）"
                Case "MRP180E010"
                    dirName = "監査"
                Case Else
                    Return RetPath
            End Select

            Return My.Computer.FileSystem.CombinePath(RetPath, dirName)

        Catch ex As Exception

            Throw

        Finally

            RetPath = Nothing
            dirName = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Returns True only when both the template path and the output name are non-empty. Otherwise
    ''' every empty box is added to the error list, the first error is shown, and the function falls
    ''' through to VB's default result of False.
    ''' </summary>
    Private Function chkInput() As Boolean

        Call log(clsSysMst.logLevel.NRM, "chkInput", "入力チェック START")

        Dim txt As BT_TextBox = Nothing

        Try
            '必須チェック

            For Each ctl As Control In New Control() {Me.txt002MSR190F010, Me.txt006MSR190F010}
                txt = DirectCast(ctl, BT_TextBox)

                With txt

                    'テキストボックスの確認
                    If String.IsNullOrEmpty(.Text) Then
                        Call addErrList("E0001", .Name, .Comment)
                    End If

                End With

            Next

            If Me.getErrCount() > 0 Then
                Me.nextErrForm()
            Else

                Return True

            End If

        Catch ex As Exception

            Throw

        End Try

    End Function

End Class
