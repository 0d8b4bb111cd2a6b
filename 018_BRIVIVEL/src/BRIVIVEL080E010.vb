' Builds lending slips as Excel workbooks, printed or previewed, from a list of lend requests.
' exePrint_KashidashiHyo loads the print setting and the lend item master into fields. getLendList
' then runs one query per request, with getSQLHspCh choosing the admission or department-history
' join from each item's unit. updPatientTani keeps one row per patient for per-patient items, and
' setChange_Dept and setSummaryInfo optionally fill the history columns. Each row becomes one
' parameter column and one data row in a copy of a template workbook, and the configured sheet is
' printed or shown. parLendItem must be loaded before the query helpers run.
Option Explicit On

Imports TELREMEX
Imports System.Runtime.ConstrainedExecution

''' <summary>
''' Output helper for the lending slip, bound to the calling form and to the name-masking choice
''' given to New. Each call to exePrint_KashidashiHyo recreates the helper objects and reloads the
''' master list, so only those two constructor values carry over between calls.
''' </summary>
Public Class BRIVIVEL080E010
    Inherits CriticalFinalizerObject
    Implements IDisposable

#Region "定数エリア"

    '--- 出力項目数
    Private Const CST_INTEXCEL_PARAMETERCNT As Integer = 12
    ''' <summary>
    ''' Number of data-sheet columns, matching the 79 entries of datExcelFormat and the column range
    ''' written to row 2 of the data sheet. setSummaryInfo also uses it as the upper bound of the
    ''' summary block, so a column added after STAFF_NM_5 needs this value and that loop checked
    ''' together.
    ''' </summary>
    Private Const CST_INTEXCEL_DATACNT As Integer = 79
    ''' <summary>
    ''' Zero-based ordinal of SUMMARY_MNGSTATUS_CD_1 in the table returned by getLendList. It is the
    ''' 60th selected column, which is why its datExcelFormat position is 60. setSummaryInfo writes
    ''' by ordinal from here, so adding or removing a column earlier in that SELECT shifts where the
    ''' summary values land.
    ''' </summary>
    Private Const C_SUMMARY_TOP As Integer = 59 'サマリ歴の開始列

    '--- パラメータシートの出力項目
    Private ReadOnly datParamExcelFormat() As datBRIVIVEL080E010_ExcelFormat = { _
        New datBRIVIVEL080E010_ExcelFormat("SLIP_CD", "@", Enum_PosParam.Slip, CStr(3)), _
        New datBRIVIVEL080E010_ExcelFormat("LENDCLERK_NM", "@", Enum_PosParam.LCreakNm, CStr(3)), _
        New datBRIVIVEL080E010_ExcelFormat("LENDAIM_NM", "@", Enum_PosParam.LAimNm, CStr(3)), _
        New datBRIVIVEL080E010_ExcelFormat("LCT_NM", "@", Enum_PosParam.LLctNm, CStr(3)), _
        New datBRIVIVEL080E010_ExcelFormat("ISSUE_DT", "yyyy/MM/dd", Enum_PosParam.ISsueDt, CStr(3)), _
        New datBRIVIVEL080E010_ExcelFormat("EXPECTBACK_DT", "@", Enum_PosParam.ExpectDt, CStr(3)), _
        New datBRIVIVEL080E010_ExcelFormat("BORROWERDIV_NM", "@", Enum_PosParam.BorrDivNm, CStr(3)), _
        New datBRIVIVEL080E010_ExcelFormat("BORROWER_NM", "@", Enum_PosParam.BorrNm, CStr(3)), _
        New datBRIVIVEL080E010_ExcelFormat("TAKERDIV_NM", "@", Enum_PosParam.TakeDivNm, CStr(3)), _
        New datBRIVIVEL080E010_ExcelFormat("TAKER_NM", "@", Enum_PosParam.TakeNm, CStr(3)), _
        New datBRIVIVEL080E010_ExcelFormat("LENDREMARKS", "@", Enum_PosParam.Remark, CStr(3)), _
        New datBRIVIVEL080E010_ExcelFormat("BYOREKI_NO_TITLE", "@", CST_INTEXCEL_PARAMETERCNT, CStr(3)) _
    }

    '--- データシートの出力項目
    Private ReadOnly datExcelFormat() As datBRIVIVEL080E010_ExcelFormat = { _
        New datBRIVIVEL080E010_ExcelFormat("PATIENT_NO", "@", 1, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("HSP_HISTORY_NO", "General", 2, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("CH_NO", "General", 3, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("BYOREKI_NO", "@", 4, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("PATIENT_NM", "@", 5, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("PATIENT_KNM", "@", 6, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("BIRTH_DT", "yyyy/MM/dd", 7, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("GENDER_CD", "@", 8, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("GENDER_NM", "@", 9, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("DEPT_CD", "@", 10, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("DEPT_NM", "@", 11, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("DEPT_RNM", "@", 12, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("WARD_CD", "@", 13, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("WARD_NM", "@", 14, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("WARD_RNM", "@", 15, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("START_DT", "yyyy/MM/dd", 16, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("END_DT", "yyyy/MM/dd", 17, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("START_CNL_CD", "@", 18, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("HSP_CNL_NM", "@", 19, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("HSP_CNL_RNM", "@", 20, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("END_CNL_CD", "@", 21, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("OUT_HSP_CNL_NM", "@", 22, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("OUT_HSP_CNL_RNM", "@", 23, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("END_OUTCOME_CD", "@", 24, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("OUT_HSP_OUTCOME_NM", "@", 25, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("OUT_HSP_OUTCOME_RNM", "@", 26, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("HSP_DAYS", "General", 27, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("DOCTOR_CD", "@", 28, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("DOCTOR_NM", "@", 29, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("LENDITEM_CD", "@", 30, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("LENDITEM_NM", "@", 31, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("KEEPLCT_CD", "@", 32, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("KEEPLCT_NM", "@", 33, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("ERR_FLG", "General", 34, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SEQ_NO", "General", 35, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("COMMENT", "@", 36, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("RECEIPT_COUNT", "General", 37, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("MNGSTATUS_CD", "@", 38, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SLIP_CD", "@", 39, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("DEPT_DSPORDER", "General", 40, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("WARD_DSPORDER", "General", 41, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("DOCTOR_DSPORDER", "General", 42, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("HSP_CNL_DSPORDER", "General", 43, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("OUT_HSP_CNL_DSPORDER", "General", 44, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("OUT_HSP_OUTCOME_DSPORDER", "General", 45, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("ISSUE_DT", "yyyy/MM/dd", 46, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("MNGSTATUS_DSPORDER", "General", 47, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("KEPPLCT_DSPORDER", "General", 48, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("LENDAIM_CD", "@", 49, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("LENDAIM_DSPORDER", "General", 50, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("BORROWER_DIV", "@", 51, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("BORROWER_DIV_DSPORDER", "General", 52, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("BORROWER_CD", "@", 53, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("BORROWER_DSPORDER", "General", 54, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("LCT_CD", "@", 55, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("LCT_DSPORDER", "General", 56, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("LENDCLERK_CD", "@", 57, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("LENDCLERK_DSPORDER", "General", 58, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("CH_HISTORY", "@", 59, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SUMMARY_MNGSTATUS_CD_1", "@", 60, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("MNGSTATUS1_RNM_1", "@", 61, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SUMMARY_MAKER_CD_1", "@", 62, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("STAFF_NM_1", "@", 63, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SUMMARY_MNGSTATUS_CD_2", "@", 64, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("MNGSTATUS1_RNM_2", "@", 65, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SUMMARY_MAKER_CD_2", "@", 66, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("STAFF_NM_2", "@", 67, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SUMMARY_MNGSTATUS_CD_3", "@", 68, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("MNGSTATUS1_RNM_3", "@", 69, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SUMMARY_MAKER_CD_3", "@", 70, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("STAFF_NM_3", "@", 71, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SUMMARY_MNGSTATUS_CD_4", "@", 72, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("MNGSTATUS1_RNM_4", "@", 73, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SUMMARY_MAKER_CD_4", "@", 74, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("STAFF_NM_4", "@", 75, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SUMMARY_MNGSTATUS_CD_5", "@", 76, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("MNGSTATUS1_RNM_5", "@", 77, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("SUMMARY_MAKER_CD_5", "@", 78, CStr(2)), _
        New datBRIVIVEL080E010_ExcelFormat("STAFF_NM_5", "@", 79, CStr(2)) _
    }

    ''' <summary>
    ''' 表示・非表示列挙体
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum Enum_Display
        ''' <summary>非表示</summary>
        NoneDisplay = 0
        ''' <summary>表示</summary>
        Display = 1
    End Enum

    ''' <summary>パラメータシートの出力位置</summary>
    Private Enum Enum_PosParam
        ''' <summary>伝票No</summary>
        Slip = 1
        ''' <summary>貸出依頼者</summary>
        LCreakNm
        ''' <summary>貸出目的</summary>
        LAimNm
        ''' <summary>庫内場所</summary>
        LLctNm
        ''' <summary>受渡日</summary>
        ISsueDt
        ''' <summary>返却予定日</summary>
        ExpectDt
        ''' <summary>借用者区分</summary>
        BorrDivNm
        ''' <summary>借用者</summary>
        BorrNm
        ''' <summary>実行者区分</summary>
        TakeDivNm
        ''' <summary>実行者</summary>
        TakeNm
        ''' <summary>備考</summary>
        Remark
    End Enum

    '--- 分割文字
    Private Const C_SPLITER As String = "-"
    '--- ソート
    Private Const C_SORT_STRING As String = "PATIENT_NO, HSP_HISTORY_NO, CH_NO"
    '--- 病歴番号タイトル
    Private Const C_TITLE_BYOREKI_TITLE As String = "病歴番号"
    ''' <summary>
    ''' Calling form. It is used for every log call, as the form name in the print setting lookup
    ''' and as the owner when the preview is shown, so it must be set before any method runs.
    ''' </summary>
    Dim pFrm As TELREMEX.frmBase = Nothing
    ''' <summary>
    ''' When False, the patient name and kana columns get fixed asterisk text instead of the fetched
    ''' values; all other columns are unaffected.
    ''' </summary>
    Private blnNamePut As Boolean = True

#End Region

#Region " IDisposable Support "

    ''' <summary>
    ''' Helper fields are created at the start of each exePrint_KashidashiHyo call. getSQLHspCh
    ''' reads cliMTM_LENDITEM and parLendItem, and updPatientTani reads parLendItem and cliCom, so
    ''' these helpers only work inside that call, after the master is loaded.
    ''' </summary>
    Private cliPrintSetting_Excel As clsXTM_PRINTSETTING_EXCEL
    Private cliCom As clsCom
    Private cliExcelFunc As clsExcelFunc
    ''' <summary>
    ''' Lend item master records from cliMTM_LENDITEM.getAll. Each record's UNIT_CD decides how
    ''' getSQLHspCh joins the detail data and whether updPatientTani collapses the item's rows.
    ''' </summary>
    Private parLendItem As ArrayList
    Private cliMTM_LENDITEM As clsMTM_LENDITEM

    ''' <summary>
    ''' Only drops the references to the helper objects. The Excel and database objects are released
    ''' by the Using blocks inside the worker methods, not here.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            Me.cliPrintSetting_Excel = Nothing
            Me.cliCom = Nothing
            Me.cliExcelFunc = Nothing
            Me.parLendItem = Nothing
            Me.cliMTM_LENDITEM = Nothing
        End If
    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        ' Tells the runtime not to finalize this object, since disposal has already run.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Stores the calling form and the name-output flag; nothing else is initialised until
    ''' exePrint_KashidashiHyo runs.
    ''' </summary>
    Public Sub New(pForm As frmBase, ByVal pNamePutFlg As Boolean)

        pFrm = pForm
        blnNamePut = pNamePutFlg
    End Sub

    ''' <summary>
    ''' 印刷・プレビュー処理（貸出票）
    ''' </summary>
    ''' <param name="datIn">印刷・プレビュー対象</param>
    ''' <param name="pPrintFlg">印刷かプレビューかのフラグ（True=印刷・False=プレビュー）</param>
    ''' <param name="putmsg"></param>
    ''' <returns>True=成功・False=失敗</returns>
    ''' <remarks></remarks>
    Public Function exePrint_KashidashiHyo(datIn As List(Of datBRIVIVEL080E010), _
                                           ByVal pPrintFlg As Boolean, _
                                           Optional ByVal putmsg As Boolean = True) As Boolean

        ' Loads settings and master data, builds the row set, then fills a template copy once per
        ' row and prints each slip or previews the first. Returns False when no print setting, no
        ' lend item master or no data is found; the last two cases show a message first. Returns
        ' True on completion, and other failures are rethrown.
        pFrm.log(clsSysMst.logLevel.NRM, _
                 "exePrint_KashidashiHyo", "印刷・プレビュー処理（貸出票） START")

        '*** エクセルヘルパー定義 ***
        'エクセル出力座標
        Dim xlPos As New clsExcel.PosInfo(1, 1)
        Dim fPos() As clsExcel.PosInfo
        Dim sFormat As String = Nothing

        '帳票関連
        Dim datPrintFormat As datXTM_PRINTSETTING_EXCEL_OneRec = Nothing
        Dim NoDataFlg As Boolean = False
        Dim arrDr() As DataRow
        Dim pageNo As Integer = Nothing
        ' Counts the rows added to the output lists. After the row loop it equals the row count,
        ' and SetFormat uses it to set the depth of the formatted range.
        Dim updNo As Integer = Nothing
        Dim PrintObject As String = Nothing
        Dim PrintTitle As String = Nothing
        Dim PrintDt As Integer = Nothing
        Dim strTarget As String = Nothing
        Dim NumberPrinted As Integer = 1
        Dim serviceMng_no As String = Nothing
        ' Both lists get one entry per output row, in the same order: arrDtParamAll holds the
        ' 13-by-1 parameter arrays and arrDtAll the 1-by-80 data arrays. Index i2 in the Excel
        ' loop reads the pair for one slip.
        Dim arrDtParamAll As ArrayList
        Dim arrDtAll As ArrayList

        Try
            ' New helper instances on every call; the Finally block clears them again.
            cliPrintSetting_Excel = New clsXTM_PRINTSETTING_EXCEL
            cliCom = New clsCom
            cliExcelFunc = New clsExcelFunc
            cliMTM_LENDITEM = New clsMTM_LENDITEM

            arrDtParamAll = New ArrayList
            arrDtAll = New ArrayList

            '印刷設定の取得
            datPrintFormat = cliPrintSetting_Excel.getChkExcelSettingOneRec(pFrm.Name,
                                                                            Me.GetType.Name,
                                                                            strTarget,
                                                                            cliExcelFunc)
            ' A missing print setting ends the call with False, without a message from this
            ' method.
            If datPrintFormat Is Nothing Then
                Return False
            End If
            ' The copy count defaults to 1 and is replaced only when the configured value is
            ' numeric; a setting of 2 prints two copies of each slip.
            If IsNumeric(datPrintFormat.NUMBERPRINTED) Then NumberPrinted = datPrintFormat.NUMBERPRINTED


            '貸出物の選択
            parLendItem = cliMTM_LENDITEM.getAll()
            ' The master must be loaded before getLendList, because getSQLHspCh looks up each
            ' item's unit in parLendItem. A missing or empty master shows E0015 and stops.
            If parLendItem IsNot Nothing AndAlso
               parLendItem.Count > 0 Then

            Else
                TELREMEX.clsSysMst.showMsgEx("E0015", New String() {"貸出物マスタ", Nothing})
                Return False
            End If


            ' The steps below run in a fixed order: fetch, collapse per-patient items, then fill
            ' CH_HISTORY and the summary columns. The two optional steps query once per row, so
            ' running them after the collapse means removed rows are not queried.
            Dim dtLend As New DataTable
            '----- データの取得 START
            dtLend = getLendList(datIn)
            ' Needs parLendItem from above. It also returns a sorted copy of the table.
            dtLend = updPatientTani(dtLend)
            ' Department history is added only when ENV_00145 is 1; otherwise CH_HISTORY keeps the
            ' empty string selected by getLendList.
            If CDbl(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00145)) = 1 Then
                dtLend = setChange_Dept(dtLend)
            End If
            ' The twenty summary columns are filled only when ENV_00146 is 1; otherwise they stay
            ' empty strings.
            If CDbl(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00146)) = 1 Then 'サマリ歴を出力する場合
                dtLend = setSummaryInfo(dtLend)
            End If

            ' An empty result shows E0004 and returns False before any Excel work starts.
            If dtLend Is Nothing OrElse
                dtLend.Rows.Count = 0 Then
                'データがありません。
                TELREMEX.clsSysMst.showMsgEx("E0004", New String() {})
                Return False
            End If

            ' Sorts by patient, history number and CH number. ToTable copies the rows in that
            ' order, so the slips come out in this order whatever the order of datIn.
            Using dv As New DataView(dtLend)
                dv.Sort = C_SORT_STRING
                dtLend = dv.ToTable()
            End Using

            '----- データの取得 END
            For Each row As DataRow In dtLend.Rows

                ' Parameter values for one slip, laid out as rows of a single column. Slots 0 to
                ' 11 follow datParamExcelFormat, and SetAreaValue later writes them to column 3,
                ' rows 1 to 12, of the parameter sheet. Slot 12 is not filled.
                Dim dtPrt(12, 0) As String
                ' Data values for one slip, as a single row. Slot i takes datExcelFormat(i) and
                ' lands in column i+1 of row 2 on the data sheet, so the array order must match
                ' the ITEM_X positions.
                Dim dt(0, CST_INTEXCEL_DATACNT) As String

                Try
                    'パラメータデータ設定 START
                    For i As Integer = 0 To datParamExcelFormat.Length - 1
                        ' The last parameter entry is a title, not a data column. It uses
                        ' ENV_00001 and falls back to C_TITLE_BYOREKI_TITLE when that is empty.
                        If datParamExcelFormat(i).ITEM_NAME = "BYOREKI_NO_TITLE" Then
                            Dim byorekiTitle As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
                            If String.IsNullOrEmpty(byorekiTitle) Then
                                byorekiTitle = C_TITLE_BYOREKI_TITLE
                            End If
                            dtPrt(i, 0) = byorekiTitle
                        Else
                            ' Date items are normalised to yyyy/MM/dd. An empty or unparsable
                            ' value leaves the slot as Nothing, so the cell stays blank instead of
                            ' raising an error.
                            If datParamExcelFormat(i).ITEM_FORMAT = "yyyy/MM/dd" Then
                                If String.IsNullOrEmpty(row.Item(datParamExcelFormat(i).ITEM_NAME).ToString) OrElse
                                   IsDate(row.Item(datParamExcelFormat(i).ITEM_NAME).ToString) = False Then
                                Else
                                    dtPrt(i, 0) = CDate(row.Item(datParamExcelFormat(i).ITEM_NAME).ToString).ToString("yyyy/MM/dd")
                                End If
                            Else
                                ' Other parameter items are copied as text; a DBNull value becomes
                                ' an empty string through ToString.
                                dtPrt(i, 0) = row.Item(datParamExcelFormat(i).ITEM_NAME).ToString
                            End If
                        End If
                    Next
                    arrDtParamAll.Add(dtPrt)
                    'パラメータデータ設定 END

                    'データシートデータ設定
                    '先にデータを設定（データ数より後にデータシートデータを設定する為）
                    For i As Integer = 0 To datExcelFormat.Length - 1
                        ' With blnNamePut False, the name and kana columns get fixed masking text
                        ' so the slip does not show them, while every other column is copied as
                        ' fetched.
                        If datExcelFormat(i).ITEM_NAME = "PATIENT_NM" Then
                            If blnNamePut Then
                                dt(0, i) = row.Item(datExcelFormat(i).ITEM_NAME).ToString
                            Else
                                dt(0, i) = "＊＊　＊＊＊"
                            End If
                        ElseIf datExcelFormat(i).ITEM_NAME = "PATIENT_KNM" Then
                            If blnNamePut Then
                                dt(0, i) = row.Item(datExcelFormat(i).ITEM_NAME).ToString
                            Else
                                dt(0, i) = "** ***"
                            End If
                        Else
                            ' Same date handling as on the parameter sheet; BIRTH_DT, START_DT,
                            ' END_DT and ISSUE_DT are the yyyy/MM/dd items here.
                            If datExcelFormat(i).ITEM_FORMAT = "yyyy/MM/dd" Then
                                If String.IsNullOrEmpty(row.Item(datExcelFormat(i).ITEM_NAME).ToString) OrElse
                                   IsDate(row.Item(datExcelFormat(i).ITEM_NAME).ToString) = False Then
                                Else
                                    dt(0, i) = CDate(row.Item(datExcelFormat(i).ITEM_NAME).ToString).ToString("yyyy/MM/dd")
                                End If
                            Else
                                dt(0, i) = row.Item(datExcelFormat(i).ITEM_NAME).ToString
                            End If
                        End If
                    Next
                    arrDtAll.Add(dt)
                Catch ex As Exception
                    Throw
                Finally
                    If Not dtLend Is Nothing Then dtLend.Dispose()
                    dt = Nothing
                End Try
                ' updNo ends equal to the row count of dtLend. With three rows it becomes 3, and
                ' SetFormat later formats rows 2 to 5 of each non-text column.
                updNo = updNo + 1

            Next

            'エクセルヘルパー
            Using xlApp As New clsExcel(pPrintFlg)

                ' The Excel objects are nested in Using blocks, so each is disposed in reverse
                ' order even when the Catch below rethrows.
                Dim pos As New clsExcel.PosInfo(1, 1)
                Using xlBooks As New clsExcelBooks(xlApp, pPrintFlg)

                    '初期表示Sheetを指定して追加（第一引数のNothingは以降のが出力テンプレート）
                    Using xlBook As New clsExcelBook(xlBooks, pPrintFlg)
                        Try
                            Using xlSheets As New clsExcelSheets(xlBook)

                                Using xlTmpSheet As New clsExcelSheet
                                    ' Reduces the new book to its first sheet, or gives it one if
                                    ' it has none, to act as an anchor while the template sheets
                                    ' are copied in after it. Sheets are deleted from the last
                                    ' index down so the remaining indexes stay valid.
                                    If xlSheets.Count = 0 Then
                                        'テンプレート以外が存在しない場合
                                        xlSheets.Add()
                                    Else
                                        'テンプレートのシートを移動するため、１枚は残しておく必要がある
                                        For i As Integer = xlSheets.Count To 2 Step -1
                                            xlTmpSheet.SetSheet(xlSheets, i)
                                            xlTmpSheet.Delete()
                                        Next
                                    End If
                                    ' xlTmpSheet now points at the anchor sheet that the copies
                                    ' are inserted after.
                                    xlTmpSheet.SetSheet(xlSheets, 1)

                                    'シートのコピー(全て)
                                    Using xlBook_New As New clsExcelBook(xlBooks, strTarget, True)
                                        ' Opens the workbook named by strTarget, which was passed
                                        ' to the print setting lookup, and copies all its sheets
                                        ' after the anchor. The source book is closed when its
                                        ' Using block ends, and the copies remain.
                                        Using xlOrgSheets As New clsExcelSheets(xlBook_New)
                                            xlOrgSheets.CopyAfterSheets(xlTmpSheet)
                                        End Using
                                    End Using

                                    Using xlRange As New clsExcelRange

                                        Using xlRow As New clsExcelRow

                                            'パラメータシート
                                            xlTmpSheet.SetSheet(xlSheets, "パラメータ")

                                            'ヘッダーのフォーマット
                                            sFormat = xlApp.getMultiCellStyle(
                                                                xlPos,
                                                                New clsExcel.PosInfo(3, Enum_PosParam.Slip),
                                                                New clsExcel.PosInfo(3, Enum_PosParam.Remark)
                                                            )
                                            ' Formats the parameter cells in column 3, rows Slip
                                            ' to Remark (1 to 11), as text. The title cell in row
                                            ' 12 is outside this range.
                                            xlRange.SetMultiFormat(xlTmpSheet, sFormat, "@")

                                            'データシート
                                            xlTmpSheet.SetSheet(xlSheets, "データ")

                                            'データのフォーマット
                                            sFormat = xlApp.getMultiCellStyle(
                                                                xlPos,
                                                                New clsExcel.PosInfo(1, 2),
                                                                New clsExcel.PosInfo(CST_INTEXCEL_DATACNT, 2)
                                                         )
                                            ' Formats row 2, columns 1 to 79, of the data sheet as
                                            ' text first; the loop below then overrides the date
                                            ' and General columns.
                                            xlRange.SetMultiFormat(xlTmpSheet, sFormat, "@")

                                            ' Only non-text formats need a call, because the whole
                                            ' row is already text. Each call covers one column,
                                            ' from row 2 down to updNo+2.
                                            For Each fmt As datBRIVIVEL080E010_ExcelFormat In datExcelFormat
                                                If fmt.ITEM_FORMAT = "@" Then
                                                    '書式が文字の場合、書式設定しない
                                                Else
                                                    SetFormat(xlApp, xlRange, xlTmpSheet, fmt.ITEM_X, fmt.ITEM_X, updNo, fmt.ITEM_FORMAT)
                                                End If
                                            Next

                                            'テンプレートシートの削除
                                            xlTmpSheet.SetSheet(xlSheets, 1)
                                            ' Deletes the anchor sheet now that the template
                                            ' copies exist, so the book holds only the copied
                                            ' sheets.
                                            xlTmpSheet.Delete()

                                            ' prtCnt stays 0 in this method, so in preview mode
                                            ' the loop stops right after showing the first slip.
                                            Dim prtCnt As Integer = 0

                                            ' Each pass overwrites the same cells on the parameter
                                            ' and data sheets with one slip's values, so in print
                                            ' mode each print job reflects only the slip just
                                            ' written.
                                            For i2 As Integer = 0 To arrDtAll.Count - 1

                                                'パラメータのエクセル反映
                                                xlTmpSheet.SetSheet(xlSheets, "パラメータ")
                                                ' Writes column 3, rows 1 to 12, of the parameter
                                                ' sheet from the 13-by-1 array.
                                                xlRange.SetAreaValue(xlTmpSheet.Worksheet,
                                                                    3, 1,
                                                                    3, CST_INTEXCEL_PARAMETERCNT,
                                                                    arrDtParamAll(i2))
                                                'データのエクセル反映
                                                xlTmpSheet.SetSheet(xlSheets, "データ")
                                                ' Writes row 2, columns 1 to 79, of the data sheet
                                                ' from the 1-by-80 array.
                                                xlRange.SetAreaValue(xlTmpSheet.Worksheet,
                                                                    1, 2,
                                                                    CST_INTEXCEL_DATACNT, 2,
                                                                    arrDtAll(i2))

                                                ' Switches to the sheet named in the print setting,
                                                ' which is the sheet printed or shown.
                                                xlTmpSheet.SetSheet(xlSheets, datPrintFormat.SHEET_NM)

                                                xlTmpSheet.SheetSelect()
                                                xlTmpSheet.setRightFooter(Nothing)

                                                '印刷処理
                                                If pPrintFlg = True Then
                                                    ' Prints NumberPrinted copies of the selected sheet
                                                    ' for this slip.
                                                    xlTmpSheet.putPrintOut(NumberPrinted)
                                                Else
                                                    ' Shows the Excel application, with the calling form
                                                    ' as owner, for preview.
                                                    xlApp.setVisible(True, pFrm)
                                                    If prtCnt = 0 Then Exit For
                                                End If

                                            Next

                                        End Using
                                    End Using
                                End Using
                            End Using
                        Catch ex As Exception
                            ' On failure each Excel helper is flagged before the exception leaves
                            ' the Using blocks that dispose them.
                            xlApp.setError()
                            xlBooks.setError()
                            xlBook.setError()
                            Throw
                        End Try
                    End Using
                End Using
            End Using

            ' Setting putmsg to False suppresses the completion message; the result is True either
            ' way.
            If putmsg Then cliExcelFunc.putCompleateMsg(pPrintFlg)
            Return True
        Catch ex As Exception
            ' Any exception is rethrown unchanged; the Finally block still runs and clears the
            ' helper fields.
            Throw
        Finally

            '循環参照の解放
            xlPos = Nothing
            fPos = Nothing
            sFormat = Nothing
            datPrintFormat = Nothing
            NoDataFlg = Nothing
            arrDr = Nothing
            pageNo = Nothing
            updNo = Nothing

            PrintObject = Nothing
            PrintTitle = Nothing
            PrintDt = Nothing
            strTarget = Nothing
            NumberPrinted = Nothing
            serviceMng_no = Nothing
            arrDtParamAll = Nothing
            arrDtAll = Nothing

            ' The helper fields are released here, but parLendItem keeps the master list until the
            ' next call reloads it.
            cliPrintSetting_Excel = Nothing
            cliCom = Nothing
            cliExcelFunc = Nothing
            cliMTM_LENDITEM = Nothing

        End Try
    End Function

    ''' <summary>
    ''' 貸出票書式設定
    ''' </summary>
    ''' <param name="xlApp"></param>
    ''' <param name="xlRange"></param>
    ''' <param name="xlOSheet"></param>
    ''' <param name="Fromx"></param>
    ''' <param name="Tox"></param>
    ''' <param name="Toy"></param>
    ''' <param name="strFormat"></param>
    ''' <remarks></remarks>
    Private Sub SetFormat( _
                    ByRef xlApp As clsExcel, _
                    ByRef xlRange As clsExcelRange, _
                    ByRef xlOSheet As clsExcelSheet, _
                    ByVal Fromx As clsExcelFunc.Enum_PosX, _
                    ByVal Tox As clsExcelFunc.Enum_PosX, _
                    ByVal Toy As Integer, _
                    ByVal strFormat As String _
                )
        ' Applies one number format to a block from column Fromx to Tox and from row 2 to row
        ' Toy+2. The first PosInfo argument is the column, as the Enum_PosX parameter types show.
        ' Example: Fromx = Tox = 7 with Toy = 3 formats column 7, rows 2 to 5.
        pFrm.log(clsSysMst.logLevel.NRM,
                 "SetFormat", "書式設定 START")

        Dim sFormat As String

        Try
            ' Builds the string passed to SetMultiFormat from the (1,1) origin and the two corners
            ' of the block.
            sFormat = xlApp.getMultiCellStyle(
                                    New clsExcel.PosInfo(1, 1),
                                    New clsExcel.PosInfo(Fromx, 2),
                                    New clsExcel.PosInfo(Tox, Toy + 2)
                        )
            xlRange.SetMultiFormat(xlOSheet, sFormat, strFormat)
        Catch ex As Exception
            Throw
        Finally
            sFormat = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 貸出票データ取得
    ''' </summary>
    ''' <param name="datIn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getLendList(datIn As List(Of datBRIVIVEL080E010)) As DataTable

        ' Runs one query per element of datIn and merges the results into one table, whose column
        ' order is the SELECT order below. Each query reads the item-specific columns of
        ' LORRIRIA_LENDITM for the request's patient, history number and CH number. It joins
        ' LORRIRIA_LEND for the given lend serial number and adds master names and display orders.
        ' An empty datIn gives an empty table.
        pFrm.log(clsSysMst.logLevel.NRM,
                 "getLendList", "貸出票データ取得 START")

        '----- DB関連 -----
        Dim strSQL As String '取得用

        Try
            getLendList = New DataTable

            ' A new clsDB is created for every request and disposed at the end of that pass.
            For Each p As datBRIVIVEL080E010 In datIn

                '----- DB関連 -----
                Using xDB As New clsDB(clsSysMst.ctlConfigData, False)

                    Using dtTmp As New DataTable
                        With xDB
                            ' Dates become text with SQL Server style 111 (yyyy/mm/dd), and NULL
                            ' becomes '', which the print loop treats as blank. The literal ''
                            ' columns CH_HISTORY and SUMMARY_*_1 to _5 reserve the slots that
                            ' setChange_Dept and setSummaryInfo fill later. ERR_FLG and SEQ_NO are
                            ' always 0.
                            strSQL = "SELECT  LI.PATIENT_NO" & _
                                     ",  LI.HSP_HISTORY_NO" & _
                                     ",  LI.CH_NO" & _
                                     ",  LI.BYOREKI_NO" & _
                                     ",  BI.PATIENT_NM" & _
                                     ",  BI.PATIENT_KNM" & _
                                     ",  CASE WHEN BI.BIRTH_DT IS NULL " & _
                                     "  THEN '' " & _
                                     "  ELSE CONVERT(varchar, BI.BIRTH_DT, 111) " & _
                                     " END AS BIRTH_DT" & _
                                     ",  BI.GENDER_CD" & _
                                     ",  G.GENDER_NM" & _
                                     ",  LI.DEPT_CD" & _
                                     ",  DEP.DEPT_NM" & _
                                     ",  DEP.DEPT_RNM" & _
                                     ",  WAR.WARD_CD" & _
                                     ",  WAR.WARD_NM" & _
                                     ",  WAR.WARD_RNM" & _
                                     ",  LI.START_DT" & _
                                     ",  LI.END_DT" & _
                                     ",  LI.START_CNL_CD" & _
                                     ",  HSC.HSP_CNL_NM" & _
                                     ",  HSC.HSP_CNL_RNM" & _
                                     ",  LI.END_CNL_CD" & _
                                     ",  OHC.OUT_HSP_CNL_NM" & _
                                     ",  OHC.OUT_HSP_CNL_RNM" & _
                                     ",  LI.END_OUTCOME_CD" & _
                                     ",  OHO.OUT_HSP_OUTCOME_NM" & _
                                     ",  OHO.OUT_HSP_OUTCOME_RNM" & _
                                     ",  LI.HSP_DAYS" & _
                                     ",  LI.DOCTOR_CD" & _
                                     ",  STFD.STAFF_NM AS DOCTOR_NM" & _
                                     ",  LI.LENDITEM_CD" & _
                                     ",  LIM.LENDITEM_NM" & _
                                     ",  LI.KEEPLCT_CD" & _
                                     ",  LIKL.KEEPLCT_NM" & _
                                     ",  0 AS ERR_FLG" & _
                                     ",  0 AS SEQ_NO" & _
                                     ",  LI.COMMENT" & _
                                     ",  LI.RECEIPT_COUNT" & _
                                     ",  LI.MNGSTATUS_CD" & _
                                     ",  L.SLIP_CD" & _
                                     ",  DEP.DSPORDER AS DEPT_DSPORDER" & _
                                     ",  WAR.DSPORDER AS WARD_DSPORDER" & _
                                     ",  STFD.DSPORDER AS DOCTOR_DSPORDER" & _
                                     ",  HSC.DSPORDER AS HSP_CNL_DSPORDER" & _
                                     ",  OHC.DSPORDER AS OUT_HSP_CNL_DSPORDER" & _
                                     ",  OHO.DSPORDER AS OUT_HSP_OUTCOME_DSPORDER" & _
                                     ",  CASE WHEN L.ISSUE_DT IS NULL " & _
                                     "  THEN '' " & _
                                     "  ELSE CONVERT(varchar, L.ISSUE_DT, 111) " & _
                                     " END AS ISSUE_DT" & _
                                     ",  LIMS.DSPORDER AS MNGSTATUS_DSPORDER" & _
                                     ",  LIKL.DSPORDER AS KEPPLCT_DSPORDER" & _
                                     ",  L.LENDAIM_CD" & _
                                     ",  LA.DSPORDER AS LENDAIM_DSPORDER" & _
                                     ",  L.BORROWER_DIV" & _
                                     ",  STDB.DSPORDER AS BORROWER_DIV_DSPORDER" & _
                                     ",  L.BORROWER_CD" & _
                                     ",  STFB.DSPORDER AS BORROWER_DSPORDER" & _
                                     ",  L.LCT_CD" & _
                                     ",  LIL.DSPORDER AS LCT_DSPORDER" & _
                                     ",  L.LENDCLERK_CD" & _
                                     ",  STFL.DSPORDER AS LENDCLERK_DSPORDER" & _
                                     ",  '' AS CH_HISTORY" & _
                                     ",  '' AS SUMMARY_MNGSTATUS_CD_1" & _
                                     ",  '' AS MNGSTATUS1_RNM_1" & _
                                     ",  '' AS SUMMARY_MAKER_CD_1" & _
                                     ",  '' AS STAFF_NM_1" & _
                                     ",  '' AS SUMMARY_MNGSTATUS_CD_2" & _
                                     ",  '' AS MNGSTATUS1_RNM_2" & _
                                     ",  '' AS SUMMARY_MAKER_CD_2" & _
                                     ",  '' AS STAFF_NM_2" & _
                                     ",  '' AS SUMMARY_MNGSTATUS_CD_3" & _
                                     ",  '' AS MNGSTATUS1_RNM_3" & _
                                     ",  '' AS SUMMARY_MAKER_CD_3" & _
                                     ",  '' AS STAFF_NM_3" & _
                                     ",  '' AS SUMMARY_MNGSTATUS_CD_4" & _
                                     ",  '' AS MNGSTATUS1_RNM_4" & _
                                     ",  '' AS SUMMARY_MAKER_CD_4" & _
                                     ",  '' AS STAFF_NM_4" & _
                                     ",  '' AS SUMMARY_MNGSTATUS_CD_5" & _
                                     ",  '' AS MNGSTATUS1_RNM_5" & _
                                     ",  '' AS SUMMARY_MAKER_CD_5" & _
                                     ",  '' AS STAFF_NM_5" & _
                                     ",  LA.LENDAIM_NM" & _
                                     ",  LIL.LCT_NM" & _
                                     ",  LIL.LCT_NM" & _
                                     ",  STFL.STAFF_NM AS LENDCLERK_NM" & _
                                     ",  CASE WHEN L.EXPECTBACK_DT IS NULL " & _
                                     "  THEN '' " & _
                                     "  ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " & _
                                     " END AS EXPECTBACK_DT" & _
                                     ",  STDB.STAFFDIV_NM AS BORROWERDIV_NM" & _
                                     ",  L.BORROWER_NM" & _
                                     ",  STDT.STAFFDIV_NM AS TAKERDIV_NM" & _
                                     ",  L.TAKER_NM" & _
                                     ",  L.REMARKS AS LENDREMARKS" & _
                                     " FROM ("

                            ' Each lending item maps its own count, status and storage location
                            ' columns of LORRIRIA_LENDITM onto the shared names RECEIPT_COUNT,
                            ' MNGSTATUS_CD and KEEPLCT_CD. Each case uses its own @LENDITEM_CDn
                            ' parameter name, and the binding in the second Select Case must use
                            ' the same name.
                            Select Case p.LENDITEM_CD
                                Case clsConst.Enum_Lenditem.MedicalRecord
                                    ' Medical records map the RECORD_ count, status and location
                                    ' columns. The WHERE clause comes from getSQLHspCh, so the
                                    ' inner query is only complete after that call.
                                    strSQL = strSQL & "SELECT  LIS.PATIENT_NO" & _
                                                            ",  LIS.HSP_HISTORY_NO" & _
                                                            ",  LIS.CH_NO" & _
                                                            ",  @LENDITEM_CD1 AS LENDITEM_CD" & _
                                                            ",  LIS.RECORD_COUNT AS RECEIPT_COUNT" & _
                                                            ",  LIS.RECORD_MNGSTATUS_CD AS MNGSTATUS_CD" & _
                                                            ",  LIS.RECORD_KEEPLCT_CD AS KEEPLCT_CD" & _
                                                            ",  TR.BYOREKI_NO" & _
                                                            ",  TR.DEPT_CD" & _
                                                            ",  TR.WARD_CD" & _
                                                            ",  CASE WHEN TR.START_DT IS NULL " & _
                                                            "  THEN '' " & _
                                                            "  ELSE CONVERT(varchar, TR.START_DT, 111) " & _
                                                            " END AS START_DT" & _
                                                            ",  CASE WHEN TR.END_DT IS NULL " & _
                                                            "  THEN '' " & _
                                                            "  ELSE CONVERT(varchar, TR.END_DT, 111) " & _
                                                            " END AS END_DT" & _
                                                            ",  TR.DOCTOR_CD" & _
                                                            ",  TR.START_CNL_CD" & _
                                                            ",  TR.END_CNL_CD" & _
                                                            ",  TR.END_OUTCOME_CD" & _
                                                            ",  TR.HSP_DAYS" & _
                                                            ",  TR.COMMENT" & _
                                                        " FROM LORRIRIA_LENDITM LIS"
                                    ' Appends the join to the detail chosen by this item's unit,
                                    ' plus the inner WHERE on history and CH number.
                                    strSQL &= getSQLHspCh(clsConst.Enum_Lenditem.MedicalRecord)

                                Case clsConst.Enum_Lenditem.summary
                                    ' The summary item maps the SUMMARY_ count, status and
                                    ' location columns under the shared names.
                                    strSQL = strSQL & "SELECT  LIS.PATIENT_NO" & _
                                                            ",  LIS.HSP_HISTORY_NO" & _
                                                            ",  LIS.CH_NO" & _
                                                            ",  @LENDITEM_CD2 AS LENDITEM_CD" & _
                                                            ",  LIS.SUMMARY_COUNT AS RECEIPT_COUNT" & _
                                                            ",  LIS.SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD" & _
                                                            ",  LIS.SUMMARY_KEEPLCT_CD AS KEEPLCT_CD" & _
                                                            ",  TR.BYOREKI_NO" & _
                                                            ",  TR.DEPT_CD" & _
                                                            ",  TR.WARD_CD" & _
                                                            ",  CASE WHEN TR.START_DT IS NULL " & _
                                                            "  THEN '' " & _
                                                            "  ELSE CONVERT(varchar, TR.START_DT, 111) " & _
                                                            " END AS START_DT" & _
                                                            ",  CASE WHEN TR.END_DT IS NULL " & _
                                                            "  THEN '' " & _
                                                            "  ELSE CONVERT(varchar, TR.END_DT, 111) " & _
                                                            " END AS END_DT" & _
                                                            ",  TR.DOCTOR_CD" & _
                                                            ",  TR.START_CNL_CD" & _
                                                            ",  TR.END_CNL_CD" & _
                                                            ",  TR.END_OUTCOME_CD" & _
                                                            ",  TR.HSP_DAYS" & _
                                                            ",  TR.COMMENT " & _
                                                            " FROM LORRIRIA_LENDITM LIS"
                                    strSQL &= getSQLHspCh(clsConst.Enum_Lenditem.summary)

                                Case clsConst.Enum_Lenditem.LendItem3
                                    ' LendItem3 maps the OTHER1_ columns.
                                    strSQL = strSQL & "SELECT  LIS.PATIENT_NO" & _
                                        ",  LIS.HSP_HISTORY_NO" & _
                                        ",  LIS.CH_NO" & _
                                        ",  @LENDITEM_CD3 AS LENDITEM_CD" & _
                                        ",  LIS.OTHER1_COUNT AS RECEIPT_COUNT" & _
                                        ",  LIS.OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD" & _
                                        ",  LIS.OTHER1_KEEPLCT_CD AS KEEPLCT_CD" & _
                                        ",  TR.BYOREKI_NO" & _
                                        ",  TR.DEPT_CD" & _
                                        ",  TR.WARD_CD" & _
                                        ",  CASE WHEN TR.START_DT IS NULL " & _
                                        "  THEN '' " & _
                                        "  ELSE CONVERT(varchar, TR.START_DT, 111) " & _
                                        " END AS START_DT" & _
                                        ",  CASE WHEN TR.END_DT IS NULL " & _
                                        "  THEN '' " & _
                                        "  ELSE CONVERT(varchar, TR.END_DT, 111) " & _
                                        " END AS END_DT" & _
                                        ",  TR.DOCTOR_CD" & _
                                        ",  TR.START_CNL_CD" & _
                                        ",  TR.END_CNL_CD" & _
                                        ",  TR.END_OUTCOME_CD" & _
                                        ",  TR.HSP_DAYS" & _
                                        ",  TR.COMMENT" & _
                                    " FROM LORRIRIA_LENDITM LIS"
                                    strSQL &= getSQLHspCh(clsConst.Enum_Lenditem.LendItem3)

                                Case clsConst.Enum_Lenditem.LendItem4
                                    ' LendItem4 maps the OTHER2_ columns.
                                    strSQL = strSQL & "SELECT  LIS.PATIENT_NO" & _
                                ",  LIS.HSP_HISTORY_NO" & _
                                ",  LIS.CH_NO" & _
                                ",  @LENDITEM_CD4 AS LENDITEM_CD" & _
                                ",  LIS.OTHER2_COUNT AS RECEIPT_COUNT" & _
                                ",  LIS.OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD" & _
                                ",  LIS.OTHER2_KEEPLCT_CD AS KEEPLCT_CD" & _
                                ",  TR.BYOREKI_NO" & _
                                ",  TR.DEPT_CD" & _
                                ",  TR.WARD_CD" & _
                                ",  CASE WHEN TR.START_DT IS NULL " & _
                                "  THEN '' " & _
                                "  ELSE CONVERT(varchar, TR.START_DT, 111) " & _
                                " END AS START_DT" & _
                                ",  CASE WHEN TR.END_DT IS NULL " & _
                                "  THEN '' " & _
                                "  ELSE CONVERT(varchar, TR.END_DT, 111) " & _
                                " END AS END_DT" & _
                                ",  TR.DOCTOR_CD" & _
                                ",  TR.START_CNL_CD" & _
                                ",  TR.END_CNL_CD" & _
                                ",  TR.END_OUTCOME_CD" & _
                                ",  TR.HSP_DAYS" & _
                                ",  TR.COMMENT" & _
                            " FROM LORRIRIA_LENDITM LIS"
                                    strSQL &= getSQLHspCh(clsConst.Enum_Lenditem.LendItem4)

                                Case clsConst.Enum_Lenditem.LendItem5
                                    ' LendItem5 maps the OTHER3_ columns.
                                    strSQL = strSQL & "SELECT  LIS.PATIENT_NO" & _
                                ",  LIS.HSP_HISTORY_NO" & _
                                ",  LIS.CH_NO" & _
                                ",  @LENDITEM_CD5 AS LENDITEM_CD" & _
                                ",  LIS.OTHER3_COUNT AS RECEIPT_COUNT" & _
                                ",  LIS.OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD" & _
                                ",  LIS.OTHER3_KEEPLCT_CD AS KEEPLCT_CD" & _
                                ",  TR.BYOREKI_NO" & _
                                ",  TR.DEPT_CD" & _
                                ",  TR.WARD_CD" & _
                                ",  CASE WHEN TR.START_DT IS NULL " & _
                                "  THEN '' " & _
                                "  ELSE CONVERT(varchar, TR.START_DT, 111) " & _
                                " END AS START_DT" & _
                                ",  CASE WHEN TR.END_DT IS NULL " & _
                                "  THEN '' " & _
                                "  ELSE CONVERT(varchar, TR.END_DT, 111) " & _
                                " END AS END_DT" & _
                                ",  TR.DOCTOR_CD" & _
                                ",  TR.START_CNL_CD" & _
                                ",  TR.END_CNL_CD" & _
                                ",  TR.END_OUTCOME_CD" & _
                                ",  TR.HSP_DAYS" & _
                                ",  TR.COMMENT" & _
                            " FROM LORRIRIA_LENDITM LIS"
                                    strSQL &= getSQLHspCh(clsConst.Enum_Lenditem.LendItem5)
                                ' An unlisted item code adds no inner SELECT, and the second
                                ' Select Case binds no @LENDITEM_CD parameter for it.
                                Case Else

                            End Select

                            ' Closes the inner query as LI. The outer SELECT reads LI.PATIENT_NO,
                            ' HSP_HISTORY_NO and CH_NO from LORRIRIA_LENDITM, not from the joined
                            ' detail, even for per-patient items.
                            strSQL &= " ) LI"
                            ' Because the WHERE clause tests L.LENDSERIAL_NO, a lend item with no
                            ' matching LORRIRIA_LEND row is dropped, even though this join is LEFT. The
                            ' other joins only add master names and may come back NULL.
                            strSQL &= " LEFT JOIN LORRIRIA_LEND L " & _
                                        " ON " & _
                                        " LI.PATIENT_NO = L.PATIENT_NO " & _
                                        " AND LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO " & _
                                        " AND LI.CH_NO = L.CH_NO " & _
                                        " AND LI.LENDITEM_CD = L.LENDITEM_CD" & _
                                      " LEFT JOIN QUAVOTEC_BASICINFO BI " & _
                                        " ON " & _
                                        " LI.PATIENT_NO = BI.PATIENT_NO" & _
                                      " LEFT JOIN MTM_DEPT DEP " & _
                                        " ON " & _
                                        " LI.DEPT_CD = DEP.DEPT_CD" & _
                                      " LEFT JOIN XTM_GENDER G " & _
                                        " ON " & _
                                        " BI.GENDER_CD = G.GENDER_CD" & _
                                      " LEFT JOIN MTM_HSP_CNL HSC " & _
                                        " ON " & _
                                        " LI.START_CNL_CD = HSC.HSP_CNL_CD" & _
                                      " LEFT JOIN MTM_LENDAIM LA " & _
                                        " ON " & _
                                        " L.LENDAIM_CD = LA.LENDAIM_CD" & _
                                      " LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL " & _
                                        " ON " & _
                                        " LI.LENDITEM_CD = LIKL.LENDITEM_CD " & _
                                        " AND LI.KEEPLCT_CD = LIKL.KEEPLCT_CD" & _
                                      " LEFT JOIN MTM_LENDITEM_LCT LIL " & _
                                        " ON " & _
                                        " L.LCT_CD = LIL.LCT_CD" & _
                                      " LEFT JOIN MTM_LENDITEM LIM " & _
                                        " ON " & _
                                        " LI.LENDITEM_CD = LIM.LENDITEM_CD" & _
                                      " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " & _
                                        " ON " & _
                                        " LI.LENDITEM_CD = LIMS.LENDITEM_CD " & _
                                        " AND LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD" & _
                                      " LEFT JOIN MTM_OUT_HSP_CNL OHC " & _
                                        " ON " & _
                                        " LI.END_CNL_CD = OHC.OUT_HSP_CNL_CD" & _
                                      " LEFT JOIN MTM_OUT_HSP_OUTCOME OHO " & _
                                        " ON " & _
                                        " LI.END_OUTCOME_CD = OHO.OUT_HSP_OUTCOME_CD" & _
                                      " LEFT JOIN XTM_STAFFDIV STDB " & _
                                        " ON " & _
                                        " L.BORROWER_DIV = STDB.STAFFDIV_CD" & _
                                      " LEFT JOIN XTM_STAFF STFD " & _
                                        " ON " & _
                                        " LI.DOCTOR_CD = STFD.STAFF_CD" & _
                                      " LEFT JOIN XTM_STAFF STFB " & _
                                        " ON " & _
                                        " L.BORROWER_CD = STFB.STAFF_CD" & _
                                      " LEFT JOIN XTM_STAFFDIV STDT " & _
                                        " ON " & _
                                        " L.TAKER_DIV = STDT.STAFFDIV_CD" & _
                                      " LEFT JOIN XTM_STAFF STFL " & _
                                        " ON " & _
                                        " L.LENDCLERK_CD = STFL.STAFF_CD" & _
                                      " LEFT JOIN MTM_WARD WAR " & _
                                        " ON " & _
                                        " LI.WARD_CD = WAR.WARD_CD"

                            ' The outer filter repeats the patient number and picks the lend
                            ' record by serial number; history and CH number are filtered inside
                            ' LI.
                            strSQL &= " WHERE LI.PATIENT_NO = @PATIENT_NO " & _
                                      "  AND L.LENDSERIAL_NO = @LENDSERIAL_NO"

                            ' setSQLDa comes first. Each parameter is then declared with
                            ' setParamDa and given a value with setValDa, and numeric values are
                            ' passed as strings.
                            .setSQLDa(strSQL, False)

                            '--- 患者ID
                            .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                            .setValDa("@PATIENT_NO", p.Patient_No)

                            '--- HSP_HISTORY_NO
                            .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                            .setValDa("@HSP_HISTORY_NO", p.HSP_HISTORY_NO.ToString)

                            '--- CH_NO
                            .setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
                            .setValDa("@CH_NO", p.CH_NO.ToString)

                            ' Must match the first Select Case. Only the @LENDITEM_CDn name used
                            ' in the inner SELECT is declared, and its value is the item enum
                            ' itself, so every inner row carries that code in LENDITEM_CD.
                            Select Case p.LENDITEM_CD
                                Case clsConst.Enum_Lenditem.MedicalRecord
                                    '--- 貸出物区分
                                    .setParamDa("@LENDITEM_CD1", clsDB.Enum_dbType.dbNVarChar)
                                    .setValDa("@LENDITEM_CD1", clsConst.Enum_Lenditem.MedicalRecord)
                                Case clsConst.Enum_Lenditem.summary
                                    '--- 貸出物区分
                                    .setParamDa("@LENDITEM_CD2", clsDB.Enum_dbType.dbNVarChar)
                                    .setValDa("@LENDITEM_CD2", clsConst.Enum_Lenditem.summary)
                                Case clsConst.Enum_Lenditem.LendItem3
                                    '--- 貸出物区分
                                    .setParamDa("@LENDITEM_CD3", clsDB.Enum_dbType.dbNVarChar)
                                    .setValDa("@LENDITEM_CD3", clsConst.Enum_Lenditem.LendItem3)
                                Case clsConst.Enum_Lenditem.LendItem4

                                    '--- 貸出物区分
                                    .setParamDa("@LENDITEM_CD4", clsDB.Enum_dbType.dbNVarChar)
                                    .setValDa("@LENDITEM_CD4", clsConst.Enum_Lenditem.LendItem4)
                                Case clsConst.Enum_Lenditem.LendItem5

                                    '--- 貸出物区分
                                    .setParamDa("@LENDITEM_CD5", clsDB.Enum_dbType.dbNVarChar)
                                    .setValDa("@LENDITEM_CD5", clsConst.Enum_Lenditem.LendItem5)
                                Case Else

                            End Select

                            '--- 貸出管理SERIAL_NO
                            .setParamDa("@LENDSERIAL_NO", clsDB.Enum_dbType.dbInt)
                            ' The serial number picks one LORRIRIA_LEND record for this request.
                            .setValDa("@LENDSERIAL_NO", CStr(p.LENDSERIAL_NO))

                            '--- フラグ
                            .setParamDa("@CHECKBOX_FLG_ON", clsDB.Enum_dbType.dbInt)
                            ' -1 is the value compared with MAIN_DPM_FLG in the per-admission
                            ' join. It is bound for every request, whichever join was chosen.
                            .setValDa("@CHECKBOX_FLG_ON", CStr(-1))

                            .execQueryDa(dtTmp)
                        End With

                        ' Merge appends the rows. The first merge gives the empty result table its
                        ' columns, and later merges add rows with the same schema.
                        getLendList.Merge(dtTmp)
                    End Using
                End Using
            Next
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 転科歴情報設定処理
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function setChange_Dept(ByVal dt As DataTable) As DataTable

        ' For each row with a history number above 0, reads that admission's CH records in CH_NO
        ' order. It joins their DEPT_RNM values with C_SPLITER and writes the result to
        ' CH_HISTORY; three records with abbreviations A, B and C give "A-B-C". Rows with history
        ' number 0 keep the empty string from getLendList.
        pFrm.log(clsSysMst.logLevel.NRM,
                 "setChange_Dept", "転科歴情報設定処理")

        Dim strDept As String

        Try

            ' One clsDB serves all rows; the SQL and parameters are set again for each row before
            ' it runs.
            Using cDB As New clsDB(clsSysMst.ctlConfigData, False)

                With cDB

                    For Each dr As DataRow In dt.Rows
                        If CInt(dr("HSP_HISTORY_NO").ToString) > 0 Then
                            Using dtTmp As New DataTable
                                ' DEPT_RNM comes from a left join, so a CH record whose department
                                ' is not in MTM_DEPT yields NULL.
                                .setSQLDa("SELECT " & _
                                                " CH.DEPT_CD" &
                                                ",  DEP.DEPT_RNM" & _
                                      " FROM LORRIRIA_CH CH" & _
                                      " LEFT JOIN MTM_DEPT DEP " & _
                                      " ON " & _
                                      " CH.DEPT_CD = DEP.DEPT_CD" & _
                                    " WHERE CH.PATIENT_NO = @PATIENT_NO " & _
                                      "  AND CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" &
                                    " ORDER BY CH_NO", False
                                )
                                '--- PATIENT_NO
                                .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@PATIENT_NO", dr.Item("PATIENT_NO").ToString)

                                '--- HSP_HISTORY_NO
                                .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                                .setValDa("@HSP_HISTORY_NO", dr.Item("HSP_HISTORY_NO").ToString)

                                .execQueryDa(dtTmp)

                                ' An admission with no CH records gives an empty CH_HISTORY. A
                                ' NULL DEPT_RNM adds an empty segment, so A, NULL, C gives "A--C".
                                strDept = String.Empty
                                Dim blnFirst As Boolean = True

                                For Each dr_row As DataRow In dtTmp.Rows
                                    ' blnFirst keeps the separator off the front of the string.
                                    If blnFirst Then
                                        strDept &= dr_row("DEPT_RNM").ToString
                                        blnFirst = False
                                    Else
                                        strDept &= C_SPLITER & dr_row("DEPT_RNM").ToString
                                    End If
                                Next

                                dr("CH_HISTORY") = strDept
                            End Using
                        End If
                    Next

                End With

                ' AcceptChanges commits the edits, so the rows are Unchanged before the later sort
                ' and copy.
                dt.AcceptChanges()

                Return dt

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' For each row with a history number above 0, reads the summary status and author of the
    ''' admission's CH records (CH_NO above 0, in CH_NO order). It writes them four columns at a
    ''' time into the summary block. Status names come from the master entries for the summary item
    ''' code, and author names from the staff table.
    ''' </summary>
    Private Function setSummaryInfo(ByVal dt As DataTable) As DataTable

        pFrm.log(clsSysMst.logLevel.NRM,
                 "setSummaryInfo", "サマリ歴設定処理")

        Try
            Using cDB As New clsDB(clsSysMst.ctlConfigData, False)

                With cDB

                    For Each dr As DataRow In dt.Rows
                        If CInt(dr("HSP_HISTORY_NO").ToString) > 0 Then
                            Using dtTmp As New DataTable

                                Dim cmd As String

                                ' Status and author columns of LORRIRIA_LENDITM, with name lookups
                                ' as left joins, so a missing master entry gives NULL and then an
                                ' empty string below.
                                cmd = " SELECT " & _
                                      "  LI.SUMMARY_MNGSTATUS_CD, " & _
                                      "  LIMS.MNGSTATUS1_RNM, " & _
                                      "  LI.SUMMARY_MAKER_CD, " & _
                                      "  STF.STAFF_NM" & _
                                      " FROM LORRIRIA_LENDITM LI" & _
                                      " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " & _
                                      " ON " & _
                                      " LI.SUMMARY_MNGSTATUS_CD = LIMS.MNGSTATUS_CD " & _
                                      " AND LIMS.LENDITEM_CD = @LENDITEM_CD2" & _
                                      " LEFT JOIN XTM_STAFF STF " & _
                                      " ON " & _
                                      " LI.SUMMARY_MAKER_CD = STF.STAFF_CD"

                                '----- <HOKAN259> ===== START =====

                                If CDbl(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00027)) = 3 Then

                                    ' When ENV_00027 equals 3, an inner join keeps only the CH
                                    ' records whose MAIN_DPM_FLG equals the bound -1.
                                    cmd &= " INNER JOIN LORRIRIA_CH CH " & _
                                           " ON " & _
                                           " LI.PATIENT_NO = CH.PATIENT_NO " & _
                                           " AND LI.HSP_HISTORY_NO = CH.HSP_HISTORY_NO " & _
                                           " AND LI.CH_NO = CH.CH_NO " & _
                                           " AND CH.CH_NO > 0 " & _
                                           " AND CH.MAIN_DPM_FLG = @CHECKBOX_FLG_ON"

                                End If

                                '----- <HOKAN259> ===== END =====

                                cmd &= " WHERE LI.PATIENT_NO = @PATIENT_NO " & _
                                       "  AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                                       "  AND LI.CH_NO > 0" &
                                       " ORDER BY LI.CH_NO"

                                .setSQLDa(cmd, False)

                                '--- PATIENT_NO
                                .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@PATIENT_NO", dr.Item("PATIENT_NO").ToString)

                                '--- HSP_HISTORY_NO
                                .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                                .setValDa("@HSP_HISTORY_NO", dr.Item("HSP_HISTORY_NO").ToString)

                                ' @LENDITEM_CD2 limits the status name lookup to the statuses of
                                ' the summary item.
                                .setParamDa("@LENDITEM_CD2", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@LENDITEM_CD2", clsConst.Enum_Lenditem.summary)

                                '----- <HOKAN259> ===== START =====
                                If CDbl(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00027)) = 3 Then

                                    '--- フラグ
                                    .setParamDa("@CHECKBOX_FLG_ON", clsDB.Enum_dbType.dbInt)
                                    ' The flag is bound only when the join above was added,
                                    ' matching the SQL text.
                                    .setValDa("@CHECKBOX_FLG_ON", CStr(-1))

                                End If
                                '----- <HOKAN259> ===== END =====

                                .execQueryDa(dtTmp)

                                Dim strSummary As String = String.Empty
                                ' Writes by ordinal from C_SUMMARY_TOP: the first record fills 59
                                ' to 62, the second 63 to 66, and so on. After five records i
                                ' reaches 79 = CST_INTEXCEL_DATACNT and the loop stops, so any
                                ' further records are not written.
                                Dim i As Integer = C_SUMMARY_TOP
                                For Each dr_row As DataRow In dtTmp.Rows
                                    If i >= CST_INTEXCEL_DATACNT Then Exit For
                                    ' Source columns are read by name and NULL becomes an empty
                                    ' string; the targets are read by ordinal, as described above.
                                    dr(i) = dr_row("SUMMARY_MNGSTATUS_CD").ToString
                                    dr(i + 1) = dr_row("MNGSTATUS1_RNM").ToString
                                    dr(i + 2) = dr_row("SUMMARY_MAKER_CD").ToString
                                    dr(i + 3) = dr_row("STAFF_NM").ToString
                                    i = i + 4
                                Next

                            End Using
                        End If

                    Next

                End With

                ' Commits the edits before the table is returned.
                dt.AcceptChanges()

                Return dt

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 入退院情報、CH情報を単位により取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getSQLHspCh(ByVal eLendItem_Cd As clsConst.Enum_Lenditem) As String

        ' Returns the join from the LORRIRIA_LENDITM alias LIS to a detail set TR, plus the inner
        ' WHERE on @HSP_HISTORY_NO and @CH_NO, chosen by the unit of the given item in
        ' parLendItem. Per department, TR is the CH record matched on patient, history and CH
        ' number. Per admission, it is the LORRIRIA_HSP record with the comment of its main CH
        ' record. Per patient, it is one blank row per patient and history number. Any other unit
        ' gives an empty string.
        pFrm.log(clsSysMst.logLevel.NRM,
                 "getSQLHspCh", "入退院情報、科歴情報を単位判定より取得")

        Dim strSQL As String
        Dim dat_Rec As datMTM_LENDITEM
        Try
            strSQL = String.Empty

            ' getLendItem_Rec looks up the item's master record in parLendItem, so that list must
            ' already be loaded.
            dat_Rec = cliMTM_LENDITEM.getLendItem_Rec(parLendItem, eLendItem_Cd)

            Select Case dat_Rec.UNIT_CD
                Case clsConst.Enum_LendUnit.Each_Dept
                    strSQL = " LEFT JOIN" & _
                             " (" & _
                             "  SELECT " & _
                             "   PATIENT_NO, " & _
                             "   BYOREKI_NO, " & _
                             "   DEPT_CD, " & _
                             "   WARD_CD, " & _
                             "   START_DT, " & _
                             "   END_DT, " & _
                             "   DOCTOR_CD, " & _
                             "   START_CNL_CD, " & _
                             "   END_CNL_CD, " & _
                             "   END_OUTCOME_CD, " & _
                             "   HSP_DAYS, " & _
                             "   COMMENT, " & _
                             "   HSP_HISTORY_NO, " & _
                             "   CH_NO " & _
                             " FROM LORRIRIA_CH" & _
                             " ) TR" & _
                             "  ON " & _
                             " LIS.PATIENT_NO = TR.PATIENT_NO " & _
                             " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " & _
                             " AND LIS.CH_NO = TR.CH_NO" & _
                             " WHERE LIS.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                             "  AND LIS.CH_NO = @CH_NO"

                    '----- <HOKAN259> ===== START =====
                Case clsConst.Enum_LendUnit.Each_Hosp
                    ' Per admission: dates, channels and outcome come from LORRIRIA_HSP under the
                    ' CH column names, and CH_NO is 0. COMMENT comes from the CH record flagged
                    ' main via @CHECKBOX_FLG_ON, and the join ignores CH_NO.
                    strSQL = " LEFT JOIN" & _
                             " (" & _
                             "  SELECT " & _
                             "   HSP.PATIENT_NO, " & _
                             "   HSP.BYOREKI_NO, " & _
                             "   HSP.DEPT_CD, " & _
                             "   HSP.WARD_CD, " & _
                             "   HSP.HSP_DT AS START_DT, " & _
                             "   HSP.OUT_HSP_DT AS END_DT, " & _
                             "   HSP.DOCTOR_CD, " & _
                             "   HSP.HSP_CNL_CD AS START_CNL_CD, " & _
                             "   HSP.OUT_HSP_CNL_CD AS END_CNL_CD, " & _
                             "   HSP.OUT_HSP_OUTCOME_CD AS END_OUTCOME_CD, " & _
                             "   HSP.HSP_DAYS, " & _
                             "   CHS.COMMENT, " & _
                             "   HSP.HSP_HISTORY_NO, " & _
                             "   0 AS CH_NO " & _
                             " FROM LORRIRIA_HSP HSP " & _
                             " LEFT JOIN LORRIRIA_CH CHS" & _
                             "   ON" & _
                             "  HSP.PATIENT_NO = CHS.PATIENT_NO " & _
                             "  AND HSP.HSP_HISTORY_NO = CHS.HSP_HISTORY_NO " & _
                             "  AND CHS.MAIN_DPM_FLG = @CHECKBOX_FLG_ON" & _
                             " ) TR" & _
                             "  ON " & _
                             " LIS.PATIENT_NO = TR.PATIENT_NO " & _
                             " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO" & _
                             " WHERE LIS.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                             "  AND LIS.CH_NO = @CH_NO"
                    '----- <HOKAN259> ===== END =====

                Case clsConst.Enum_LendUnit.Each_Patient
                    ' Per patient: TR has blank detail values and joins on patient only. A patient
                    ' with several history numbers in LORRIRIA_HSP therefore yields one LIS row
                    ' per history number, and updPatientTani later keeps one of them.
                    strSQL = " LEFT JOIN" & _
                             " (" & _
                             "  SELECT DISTINCT " & _
                             "   PATIENT_NO, " & _
                             "   '' AS BYOREKI_NO, " & _
                             "   '' AS DEPT_CD, " & _
                             "   '' AS WARD_CD, " & _
                             "   '' AS START_DT, " & _
                             "   '' AS END_DT, " & _
                             "   '' AS DOCTOR_CD, " & _
                             "   '' AS START_CNL_CD, " & _
                             "   '' AS END_CNL_CD, " & _
                             "   '' AS END_OUTCOME_CD, " & _
                             "   0 AS HSP_DAYS, " & _
                             "   '' AS COMMENT, " & _
                             "   HSP_HISTORY_NO, " & _
                             "   0 AS CH_NO " & _
                             " FROM LORRIRIA_HSP" & _
                             " ) TR" & _
                             "  ON " & _
                             " LIS.PATIENT_NO = TR.PATIENT_NO" & _
                             " WHERE LIS.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                             "  AND LIS.CH_NO = @CH_NO"
                Case Else

            End Select

            Return strSQL

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 患者単位のデータを１件にする。
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function updPatientTani(ByVal dt As DataTable) As DataTable

        ' For each lend item whose unit is Each_Patient, keeps the first row per patient among
        ' that item's rows, deletes the rest, then commits the deletions. Example: a patient with
        ' three rows for such an item keeps the first after sorting and loses two; rows of other
        ' items are untouched.
        pFrm.log(clsSysMst.logLevel.NRM,
                 "updPatientTani", "患者単位のデータを１件にする。")


        Dim strSQL As String
        Dim ArrItm As Object
        Try
            strSQL = String.Empty
            ArrItm = New ArrayList
            ' Collects the codes of per-patient items from the master. If there are none, the
            ' table is only committed and returned.
            For Each Call_Rec As datMTM_LENDITEM In parLendItem
                '単位CD=2の時
                If Call_Rec.UNIT_CD = clsConst.Enum_LendUnit.Each_Patient Then _
                    ArrItm.Add(Call_Rec.LENDITEM_CD)
            Next

            For Each strItmCd As String In ArrItm

                ' Sorting first makes each patient's rows consecutive, which the change-of-patient
                ' test below relies on. ToTable copies only current rows, so rows deleted in an
                ' earlier pass drop out here.
                dt.DefaultView.Sort = C_SORT_STRING
                dt = dt.DefaultView.ToTable()

                ' The item code is passed through cliCom.getDtItmValue before it is placed in the
                ' filter expression.
                Dim arrDt() As DataRow = dt.Select("LENDITEM_CD = '" & _
                                                   cliCom.getDtItmValue(strItmCd) & _
                                                   "'")
                Dim FirstFlg As Boolean = True
                Dim strPatientNo As String = String.Empty
                For Each arrRow As DataRow In arrDt
                    ' A new patient number resets FirstFlg so its first row is kept; later rows
                    ' for the same patient are deleted.
                    If Not (strPatientNo = arrRow("PATIENT_NO").ToString) Then
                        strPatientNo = arrRow("PATIENT_NO").ToString
                        FirstFlg = True
                    End If
                    If FirstFlg = True Then
                        FirstFlg = False
                    Else
                        ' Delete only marks the row; the AcceptChanges after the loops removes it.
                        arrRow.Delete()
                    End If

                Next
            Next
            dt.AcceptChanges()

            Return dt

        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
