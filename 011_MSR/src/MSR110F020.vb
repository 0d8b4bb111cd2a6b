' A form for printing the supplementary item 2 list: it reads the MTM_ASST2_ITM definitions,
' splits them into up to three report pages, and offers print and preview for each page. On load,
' getPrintPageCnt fills one output DataSet per page and returns the page count, which decides how
' many page radio buttons are shown. A print button click passes the selected page's DataSet to
' MRP110R010. makeWork and wrkPage together decide whether the report rebuilds its work table.
' exeExcel hands Excel output to MRP110E010.
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports MRP
Imports MRP.clsMRPCOMMON
Imports MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK

Public Class MSR110F020
    Inherits MSR.MSR000F030

    ''' <summary>
    ''' Starts True so the first report builds the work table. It is cleared only after a successful
    ''' report and set again whenever the selected page changes.
    ''' </summary>
    Private makeWork As Boolean = True           'MST_DEL_WK再作成フラグ
    ''' <summary>
    ''' Starts at 0, so the first click on any page always counts as a page change.
    ''' </summary>
    Private wrkPage As Integer                   'MST_DEL_WKのページNo.

    ''' <summary>
    ''' These are filled by getPrintPageCnt, one per page, and passed unchanged to the report of the
    ''' matching radio button.
    ''' </summary>
    Private datOutput1 As MRP.datMRP110R010      '出力用DataSet
    Private datOutput2 As MRP.datMRP110R010      '出力用DataSet
    Private datOutput3 As MRP.datMRP110R010      '出力用DataSet

    ''' <summary>
    ''' These are the slots per page for each item type. Each type breaks to a new page
    ''' independently when its own counter reaches its limit.
    ''' </summary>
    Const CST_PAGE_TXT_CNT As Integer = 10       '１ページ内のテキスト数
    Const CST_PAGE_NUM_CNT As Integer = 10       '１ページ内の数字数
    Const CST_PAGE_DTA_CNT As Integer = 4        '１ページ内の日付数
    Const CST_PAGE_CMB_CNT As Integer = 12       '１ページ内のコンボ数

    '// ------------------------------------------------------------------------------------------
    ' * コンボのタイプ定数
    '// ------------------------------------------------------------------------------------------
    Private Enum ENUM_ITEM_TYPE
        T_TEXT            'テキスト
        T_NUMBER          '数字
        T_DATE            '日付
        T_COMBO           'コンボ
    End Enum

    ''' <summary>
    ''' コンストラクター
    ''' </summary>
    ''' <param name="pDgv">データグリッドビュー</param>
    Public Sub New(ByVal pDgv As DataGridView)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        pDgvList = pDgv
        ' exeExcel compares its id argument with this value to pick the Excel report.
        ExcelID(0) = "MRP110E010"
        CsvFile = "BT4HSK2.CSV"
        DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP110

    End Sub

    ''' <summary>フォームロード</summary>
    Private Sub MSR100F020_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Skips all setup when the form has already been disposed by the time Load fires.
        If IsDisposed Then
            Exit Sub
        End If
        log(logLevel.DBG, "MSR100F020_Load", "フォームロード START")

        Dim labelcnt As Integer = 0
        Dim itemPage As Integer

        Try
            '印刷ページ数の取得
            itemPage = getPrintPageCnt()

            ' Only three page buttons exist. With five pages the labels read (1/5) to (3/5), and
            ' pages four and five are not offered.
            For Each rdo As RadioButton In {rdo014MSR000F030, rdo015MSR000F030, rdo016MSR000F030}
                'ページ数が0の場合
                If itemPage = 0 Then
                    Me.btn026MSR000F030.Enabled = False
                    Me.btn027MSR000F030.Enabled = False
                    Exit For
                End If
                rdo.Visible = True
                labelcnt = labelcnt + 1
                'ラジオボタンテキストの設定
                If itemPage <= 1 Then
                    rdo.Text = "補足項目２情報一覧表"
                Else
                    rdo.Text = "補足項目２情報一覧表(" & labelcnt & "/" & itemPage & ")"
                End If
                'ラジオボタン表示数より印刷ページ数が多くなった場合
                If labelcnt >= itemPage Then
                    Exit For
                End If
            Next

        Catch ex As Exception
            '例外処理
            ErrorProc(ex, True)

            CancelProc()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' 印刷プレビューボタン観戦イベント
    ''' </summary>
    Private Sub btnPrt_Click(sender As Object, e As EventArgs) Handles btn026MSR000F030.Click, btn027MSR000F030.Click

        log(logLevel.DBG, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")

        Try
            Cursor = Cursors.WaitCursor

            ' btn027 passes True as the print flag and btn026 passes False.
            Dim printFlg As Boolean = (sender.name = "btn027MSR000F030")

            Select Case True
                Case rdo014MSR000F030.Checked
                    ' Each page has its own DataSet, so switching pages forces the work table to
                    ' be rebuilt. A repeated click on the same page reuses it only if the previous
                    ' report succeeded.
                    If wrkPage <> 1 Then
                        makeWork = True
                        wrkPage = 1
                    End If
                    ' rdo006's checked state is passed straight to the report.
                    Using report As New MRP.MRP110R010(Me, printFlg, pDgvList, getPrnTitle(rdo014MSR000F030.Text), rdo006MSR000F030.Checked, makeWork, datOutput1)
                        If report.exeReport Then
                            makeWork = False
                        End If
                    End Using

                Case rdo015MSR000F030.Checked
                    If wrkPage <> 2 Then
                        makeWork = True
                        wrkPage = 2
                    End If
                    Using report As New MRP.MRP110R010(Me, printFlg, pDgvList, getPrnTitle(rdo015MSR000F030.Text), rdo006MSR000F030.Checked, makeWork, datOutput2)
                        If report.exeReport Then
                            makeWork = False
                        End If
                    End Using

                Case rdo016MSR000F030.Checked
                    If wrkPage <> 3 Then
                        makeWork = True
                        wrkPage = 3
                    End If
                    Using report As New MRP.MRP110R010(Me, printFlg, pDgvList, getPrnTitle(rdo016MSR000F030.Text), rdo006MSR000F030.Checked, makeWork, datOutput3)
                        If report.exeReport Then
                            makeWork = False
                        End If
                    End Using
                ' With no page button checked, the click does nothing.
                Case Else
            End Select
        Catch ex As Exception
            '例外処理
            ErrorProc(ex, True)
        Finally
            ' Restores the cursor even when the report throws.
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 印刷ページ数取得
    ''' </summary>
    Private Function getPrintPageCnt() As Integer

        log(logLevel.DBG, "getPrintPageCnt", "各項目数よりページ数を取得 START")

        Dim itemType As String          '項目タイプ
        Dim itemPage As Integer = 0     '項目数
        Dim itemTxtPage As Integer = 0  'ページ数
        Dim itemNumPage As Integer = 0  'ページ数
        Dim itemDatPage As Integer = 0  'ページ数
        Dim itemCmbPage As Integer = 0  'ページ数
        Dim itemTxtCnt As Integer = 0   'テキスト項目数
        Dim itemNumCnt As Integer = 0   '数字項目数
        Dim itemDatCnt As Integer = 0   '日付項目数
        Dim itemCmbCnt As Integer = 0   'コンボ項目数
        Dim dtAsst2Da As DataTable       '補足項目２情報のDA
        Dim datOutput As MRP.datMRP110R010() '出力用DataSet

        Try

            '補足項目２情報DataTable
            dtAsst2Da = New DataTable

            '補足項目２情報
            Using DB As New clsDB(clsSysMst.ctlConfigData, False)
                'SQL設定
                DB.setSQLDa(" SELECT " &
                            "  ITEM_CD " &
                            " ,ITEM_NM " &
                            " ,ITEM_RNM " &
                            " ,ITEM_TYPE " &
                            " ,SPT_FIELD_NM " &
                            "FROM MTM_ASST2_ITM " &
                            "WHERE ITEM_NM<> '' " &
                            "ORDER BY " &
                            "  DSPORDER " &
                            " ,ITEM_CD", False)

                'SQL実行
                DB.execQueryDa(dtAsst2Da)
            End Using

            ' The DataSets are recreated on every call, so slots left over from an earlier call
            ' never carry over.
            datOutput1 = New MRP.datMRP110R010
            datOutput2 = New MRP.datMRP110R010
            datOutput3 = New MRP.datMRP110R010
            datOutput = {datOutput1, datOutput2, datOutput3}

            'DataTableの項目数
            For Each dr As DataRow In dtAsst2Da.Rows
                'テキスト・日付・数字慮書ものの場合
                itemType = dr("ITEM_TYPE").ToString
                'テキストの場合
                If itemType = CStr(1) Then
                    '10件ごとに改ページ判定
                    If (itemTxtCnt Mod CST_PAGE_TXT_CNT = 0) Then
                        itemTxtCnt = 0
                        itemTxtPage = itemTxtPage + 1
                    End If
                    ' Items past the third page still raise the page count but are not stored
                    ' anywhere.
                    If itemTxtPage <= datOutput.Length Then
                        datOutput(itemTxtPage - 1).ITM_RNM(0, itemTxtCnt) = dr("ITEM_RNM").ToString
                        datOutput(itemTxtPage - 1).SPT_FIELD_NM(0, itemTxtCnt) = dr("SPT_FIELD_NM").ToString
                        datOutput(itemTxtPage - 1).ITEM_CD(0, itemTxtCnt) = dr("ITEM_CD").ToString
                    End If
                    itemTxtCnt = itemTxtCnt + 1
                    '数字の場合
                ElseIf itemType = CStr(2) OrElse itemType = CStr(3) Then
                    '10件ごとに改ページ判定
                    If (itemNumCnt Mod CST_PAGE_NUM_CNT = 0) Then
                        itemNumCnt = 0
                        itemNumPage = itemNumPage + 1
                    End If
                    If itemNumPage <= datOutput.Length Then
                        datOutput(itemNumPage - 1).ITM_RNM(1, itemNumCnt) = dr("ITEM_RNM").ToString
                        datOutput(itemNumPage - 1).SPT_FIELD_NM(1, itemNumCnt) = dr("SPT_FIELD_NM").ToString
                        datOutput(itemNumPage - 1).ITEM_CD(1, itemNumCnt) = dr("ITEM_CD").ToString
                    End If
                    itemNumCnt = itemNumCnt + 1
                ElseIf itemType = CStr(4) Then
                    '4件ごとに改ページ判定
                    If (itemDatCnt Mod CST_PAGE_DTA_CNT = 0) Then
                        itemDatCnt = 0
                        itemDatPage = itemDatPage + 1
                    End If
                    If itemDatPage <= datOutput.Length Then
                        datOutput(itemDatPage - 1).ITM_RNM(2, itemDatCnt) = dr("ITEM_RNM").ToString
                        datOutput(itemDatPage - 1).SPT_FIELD_NM(2, itemDatCnt) = dr("SPT_FIELD_NM").ToString
                        datOutput(itemDatPage - 1).ITEM_CD(2, itemDatCnt) = dr("ITEM_CD").ToString
                    End If
                    itemDatCnt = itemDatCnt + 1
                ElseIf itemType = CStr(5) Then
                    '12件ごとに改ページ判定
                    If (itemCmbCnt Mod CST_PAGE_CMB_CNT = 0) Then
                        itemCmbCnt = 0
                        itemCmbPage = itemCmbPage + 1
                    End If
                    If itemCmbPage <= datOutput.Length Then
                        datOutput(itemCmbPage - 1).ITM_RNM(3, itemCmbCnt) = dr("ITEM_RNM").ToString
                        datOutput(itemCmbPage - 1).SPT_FIELD_NM(3, itemCmbCnt) = dr("SPT_FIELD_NM").ToString
                        datOutput(itemCmbPage - 1).ITEM_CD(3, itemCmbCnt) = dr("ITEM_CD").ToString
                    End If
                    itemCmbCnt = itemCmbCnt + 1
                Else
                    ' Rows with any other type code are neither stored nor counted.
                    Continue For
                End If
            Next
            ' The page count is the largest per-type count. For example, 23 text items open pages
            ' at counts 0, 10 and 20, giving 3 pages. 5 date items open pages at counts 0 and 4,
            ' giving 2 pages. The maximum is 3.
            itemPage = Math.Max(Math.Max(itemTxtPage, itemNumPage), Math.Max(itemDatPage, itemCmbPage))

            Return itemPage

        Catch ex As Exception
            ' Exceptions propagate to the Load handler, which reports them and cancels.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' EXCEL出力処理
    ''' </summary>
    Public Overrides Function exeExcel( _
          ByVal id As String _
        , ByVal sheet As String _
        , ByVal template As String _
        , Optional ByVal path As String = Nothing _
    ) As Boolean

        log(logLevel.DBG, "exeExcel", "EXCEL出力 START")

        Try
            Select Case True
                ' Only the id stored in ExcelID(0) in the constructor is handled.
                Case id = ExcelID(0)
                    Using report As New MRP.MRP110E010(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked)
                        Return report.exeExcel()
                    End Using

                Case Else
            End Select
            ' Any other id produces no output and returns False.
            Return False
        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
