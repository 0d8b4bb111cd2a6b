' Builds what the lending-management screen prints. There are header records for the receipt, lend
' and return lists, and a detail DataTable copied from the grid of the selected tab. exePutExcel
' fills an Excel workbook from a template. GetPrintMasterData loads the master tables into fields,
' and later row lookups filter those cached tables instead of querying the database. The header
' methods and GetPrintDataReturn read the form's controls and its selected tab, turn codes into
' names through the lookups, and return plain records. DelWorkTbl clears this host's work-table
' rows in one transaction.
Imports System.Data.SqlTypes
Imports TELREMEX
Imports TELREMEX.clsConst

''' <summary>
''' Print helper for screen ZALVANO010F010. GetPrintMasterData must run first, because every lookup
''' filters the master tables it loads and fails on a table that is still Nothing. Row lookups also
''' use the cliCom field, which is set only while a public method runs. Dispose releases the master
''' tables, and any lookup after it throws.
''' </summary>
Public NotInheritable Class clsZALVANO010F010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements System.IDisposable
#Region "定数"
    '2014/06/01 () Add Start -----
    '// 定義文字列：カンマ
    Private Const CST_CHR_COMMA As Char = ","c
    Private Const CST_INT_ZERO As Integer = 0
    Private Const CST_INT_ONE As Integer = 1
    Private Const CST_INT_TWO As Integer = 2
    ''' <summary>
    ''' These two constants join the workbook name, sheet name and macro name into the path given to
    ''' MacroRun in exePutExcel. For example, a book named Book, the parameter sheet and a macro
    ''' named Main give "Book!パラメータ.Main" as the macro path.
    ''' </summary>
    Private Const CST_EXCLAMATION_MARK As String = "!"
    Private Const CST_DOT As String = "."
    '2014/06/01 () Add End   -----
    '// 貸出管理帳票タイトル
    Private Const C_TITLE_RECEIPT As String = "受領一覧"
    ''' <summary>
    ''' The receipt header takes C_TITLE_RECEIPT or C_TITLE_UPDATE, depending on whether the receipt
    ''' tab is selected. GetPrintLendHeaderDataReturn chooses among the three lend titles by tab and
    ''' by pExedMode. GetPrintBackHeaderDataReturn always uses C_TITLE_BACK.
    ''' </summary>
    Private Const C_TITLE_UPDATE As String = "受領更新一覧"
    Private Const C_TITLE_LEND As String = "貸出一覧"
    Private Const C_TITLE_LENDPREPARE As String = "貸出準備一覧"
    Private Const C_TITLE_LENDUPDATE As String = "貸出更新一覧"
    Private Const C_TITLE_BACK As String = "返却一覧"

    '// 貸出管理帳票状態名
    Private Const CST_STATUS_LEND As String = "貸出不可理由"
    ''' <summary>
    ''' The lend-prepare and lend-update status labels hold the same text, so those two lists show
    ''' the same STATUS caption. Only the plain lend list gets CST_STATUS_LEND.
    ''' </summary>
    Private Const CST_STATUS_LENDPREPARE As String = "状況"
    Private Const CST_STATUS_LENDUPDATE As String = "状況"

    ''' <summary>
    ''' GetDpmNm compares environment value ENV_00136 with this string. Only on an exact match does
    ''' it read the department name; any other value leaves the result Nothing.
    ''' </summary>
    Private Const CST_DSP_DPM_NM As String = "1"
    ''' <summary>
    ''' 貸出帳票ID
    ''' </summary>
    ''' <remarks></remarks>
    '受領
    Public Const PRT_ID_ZALVANO010R010 As String = "ZALVANO010R010"    'Excel
    ''' <summary>
    ''' DelWorkTbl filters the header work table on the three R-suffixed IDs only. It leaves header
    ''' work rows stored under the E-suffixed IDs in place.
    ''' </summary>
    Public Const PRT_ID_ZALVANO010E010 As String = "ZALVANO010E010"    'オンライン
    '貸出
    Public Const PRT_ID_ZALVANO010R020 As String = "ZALVANO010R020"    'Excel
    Public Const PRT_ID_ZALVANO010E020 As String = "ZALVANO010E020"    'オンライン
    '返却
    Public Const PRT_ID_ZALVANO010R030 As String = "ZALVANO010R030"    'Excel
    Public Const PRT_ID_ZALVANO010E030 As String = "ZALVANO010E030"    'オンライン

#End Region
#Region "変数"
    '// COM領域
    Private cliCom As BRIVIVEL.clsCom
    Private cliLORRIRIA_LENDITM As BRIVIVEL.clsLORRIRIA_LENDITM
    Private cliMTM_LENDITEM_MNGSTATUS As BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

    'マスタ保持用
    Private pdtDeptAll As DataTable
    Private pdtMngStatusAll As DataTable
    Private pdtLctAll As DataTable
    Private pdtArgStatusAll As DataTable
    Private pdtKeepLctAll As DataTable
    Private pdtLendAimAll As DataTable
    Private pdtOutHspCnlAll As DataTable
    Private pdtOutHspOutComeAll As DataTable
    Private pdtHspCnlAll As DataTable
    Private pdtWardAll As DataTable
    Private pdtStaffAll As DataTable
    Private pdtStaffDivAll As DataTable
    Private pdtGenderAll As DataTable
    Private pdtLendItemAll As DataTable
#End Region
    ''' <summary>
    ''' These are the values of the UPDATED column that GetPrintDataReturn flips for each row. Text
    ''' equal to "1" (Display) becomes 0 (NoneDisplay). Anything else, including empty text or
    ''' DBNull, becomes 1.
    ''' </summary>
    Private Enum Enum_Display As Integer
        ''' <summary>表示しない</summary>
        NoneDisplay = 0
        ''' <summary>表示する</summary>
        Display = 1
    End Enum

    ''' <summary>
    ''' リソースの解放
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Releases resources only on the explicit path; with disposing False this method does
        ' nothing. Each cached table is disposed only if it is not Nothing. Calling this before
        ' GetPrintMasterData, or after that method returned False part way, therefore skips the
        ' tables that were never loaded.
        If disposing Then
            cliCom = Nothing
            cliLORRIRIA_LENDITM = Nothing
            cliMTM_LENDITEM_MNGSTATUS = Nothing

            If pdtDeptAll IsNot Nothing Then
                pdtDeptAll.Dispose()
            End If
            If pdtMngStatusAll IsNot Nothing Then
                pdtMngStatusAll.Dispose()
            End If
            If pdtLctAll IsNot Nothing Then
                pdtLctAll.Dispose()
            End If
            If pdtArgStatusAll IsNot Nothing Then
                pdtArgStatusAll.Dispose()
            End If
            If pdtKeepLctAll IsNot Nothing Then
                pdtKeepLctAll.Dispose()
            End If
            If pdtLendAimAll IsNot Nothing Then
                pdtLendAimAll.Dispose()
            End If
            If pdtOutHspCnlAll IsNot Nothing Then
                pdtOutHspCnlAll.Dispose()
            End If
            If pdtOutHspOutComeAll IsNot Nothing Then
                pdtOutHspOutComeAll.Dispose()
            End If
            If pdtHspCnlAll IsNot Nothing Then
                pdtHspCnlAll.Dispose()
            End If
            If pdtWardAll IsNot Nothing Then
                pdtWardAll.Dispose()
            End If
            If pdtStaffAll IsNot Nothing Then
                pdtStaffAll.Dispose()
            End If
            If pdtStaffDivAll IsNot Nothing Then
                pdtStaffDivAll.Dispose()
            End If
            If pdtGenderAll IsNot Nothing Then
                pdtGenderAll.Dispose()
            End If
            If pdtLendItemAll IsNot Nothing Then
                pdtLendItemAll.Dispose()
            End If

            pdtDeptAll = Nothing
            pdtMngStatusAll = Nothing
            pdtLctAll = Nothing
            pdtArgStatusAll = Nothing
            pdtKeepLctAll = Nothing
            pdtLendAimAll = Nothing
            pdtOutHspCnlAll = Nothing
            pdtOutHspOutComeAll = Nothing
            pdtHspCnlAll = Nothing
            pdtWardAll = Nothing
            pdtStaffAll = Nothing
            pdtStaffDivAll = Nothing
            pdtGenderAll = Nothing
            pdtLendItemAll = Nothing
        End If
    End Sub

    ''' <summary>
    ''' リソースの解放
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' マスタデータを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetPrintMasterData(ByVal pFrm As ZALVANO010F010) As Boolean
        pFrm.log(clsSysMst.logLevel.DBG, "GetPrintMasterData", "マスタデータ取得処理")

        Try
            ' The three client objects are created at the start and cleared in Finally, whether
            ' the method returns True, returns False or throws. None of the master loaders called
            ' below reads them.
            cliCom = New BRIVIVEL.clsCom
            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            '貸出物情報取得
            pdtLendItemAll = getLendItemAll(pFrm)
            ' Only the lend item master is checked. If it comes back Nothing or with no rows, the
            ' form shows E0015 and False is returned before any other master is loaded, so those
            ' fields keep their earlier values. The remaining masters may load empty; lookups
            ' against them then return Nothing and the printed names stay blank.
            If pdtLendItemAll Is Nothing OrElse pdtLendItemAll.Rows.Count <= 0 Then
                pFrm.showMsg("E0015", "貸出物マスタ", Nothing)
                Return False
            End If

            '// 診療科マスタ取得
            pdtDeptAll = getDeptAll(pFrm)
            '// 貸出物管理状況マスタ
            pdtMngStatusAll = getMngStatusAll(pFrm)
            '// 貸出物所在場所マスタ取得
            pdtLctAll = getLctAll(pFrm)
            '// 貸出物整理状況マスタ取得
            pdtArgStatusAll = getArgStatusAll(pFrm)
            '// 貸出物保管場所マスタ取得
            pdtKeepLctAll = getKeepLctAll(pFrm)
            '// 貸出目的マスタ取得
            pdtLendAimAll = getLendAimAll(pFrm)
            '// 退院経路マスタ取得
            pdtOutHspCnlAll = getOutHspCnlAll(pFrm)
            '// 退院転帰マスタ取得
            pdtOutHspOutComeAll = getOutHspOutComeAll(pFrm)
            '// 入院経路マスタ取得
            pdtHspCnlAll = getHspCnlAll(pFrm)
            '// 病棟マスタ取得
            pdtWardAll = getWardAll(pFrm)
            '// 職員マスタ取得
            pdtStaffAll = getStaffAll(pFrm)
            '// 職員部門マスタ取得
            pdtStaffDivAll = getStaffDivAll(pFrm)
            '// 性別マスタ取得
            pdtGenderAll = getGenderAll(pFrm)

            ' Reaching here means every master field was reassigned. A database error in any
            ' loader goes out through the rethrow, leaving the tables loaded before it in place
            ' and the later ones not reassigned.
            Return True

        Catch ex As Exception
            Throw
        Finally
            cliCom = Nothing
            cliLORRIRIA_LENDITM = Nothing
            cliMTM_LENDITEM_MNGSTATUS = Nothing
        End Try

    End Function


    ''' <summary>
    ''' 受領：出力用ヘッダーデータ取得処理
    ''' </summary>
    ''' <param name="pFrm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetPrintReceiptHeaderDataReturn(ByVal pFrm As ZALVANO010F010) As datReceiptHeader
        pFrm.log(clsSysMst.logLevel.DBG, "GetPrintReceiptHeaderDataReturn", "受領：出力用ヘッダーデータ取得 Start")

        Try
            cliCom = New BRIVIVEL.clsCom
            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            ' The header covers five lend item slots with fixed codes: MedicalRecord, Summary,
            ' LendItem3, LendItem4 and LendItem5. Each slot's code is stored unconditionally. Its
            ' name and detail fields are filled only when the item master gives a non-empty name
            ' for it and the grid of the current tab holds at least one row with that code. The
            ' receipt tab reads the 0xx controls and dgv038. Any other selected tab reads the 2xx
            ' and 3xx update controls and dgv292.
            Dim udtDataRow As datReceiptHeader = New datReceiptHeader
            Dim dtrRow As DataRow

            Dim strLendItem_Nm1 As String = String.Empty
            Dim strLendItem_Nm2 As String = String.Empty
            Dim strLendItem_Nm3 As String = String.Empty
            Dim strLendItem_Nm4 As String = String.Empty
            Dim strLendItem_Nm5 As String = String.Empty

            '// 貸出物(1〜5)
            udtDataRow.LENDITEM_CD1 = Enum_Lenditem.MedicalRecord
            ' getLendItemRow takes a String, so the enum member is converted to text before it
            ' becomes the LENDITEM_CD filter value.
            dtrRow = Me.getLendItemRow(pFrm, Enum_Lenditem.MedicalRecord)
            ' A missing master row or an empty name leaves strLendItem_Nm1 empty. Later, that
            ' empty name suppresses the whole slot even when the grid contains the item, because
            ' the name test runs first and AndAlso then skips chkLendItem.
            If dtrRow IsNot Nothing AndAlso Not String.IsNullOrEmpty(dtrRow("LENDITEM_NM").ToString) Then
                strLendItem_Nm1 = dtrRow("LENDITEM_NM").ToString
            End If
            udtDataRow.LENDITEM_CD2 = Enum_Lenditem.Summary
            dtrRow = Me.getLendItemRow(pFrm, Enum_Lenditem.Summary)
            If dtrRow IsNot Nothing AndAlso Not String.IsNullOrEmpty(dtrRow("LENDITEM_NM").ToString) Then
                strLendItem_Nm2 = dtrRow("LENDITEM_NM").ToString
            End If
            udtDataRow.LENDITEM_CD3 = Enum_Lenditem.LendItem3
            dtrRow = Me.getLendItemRow(pFrm, Enum_Lenditem.LendItem3)
            If dtrRow IsNot Nothing AndAlso Not String.IsNullOrEmpty(dtrRow("LENDITEM_NM").ToString) Then
                strLendItem_Nm3 = dtrRow("LENDITEM_NM").ToString
            End If
            udtDataRow.LENDITEM_CD4 = Enum_Lenditem.LendItem4
            dtrRow = Me.getLendItemRow(pFrm, Enum_Lenditem.LendItem4)
            If dtrRow IsNot Nothing AndAlso Not String.IsNullOrEmpty(dtrRow("LENDITEM_NM").ToString) Then
                strLendItem_Nm4 = dtrRow("LENDITEM_NM").ToString
            End If
            udtDataRow.LENDITEM_CD5 = Enum_Lenditem.LendItem5
            dtrRow = Me.getLendItemRow(pFrm, Enum_Lenditem.LendItem5)
            If dtrRow IsNot Nothing AndAlso Not String.IsNullOrEmpty(dtrRow("LENDITEM_NM").ToString) Then
                strLendItem_Nm5 = dtrRow("LENDITEM_NM").ToString
            End If


            '貸出物が存在するグリッドから、選択されている貸出物が存在するか確認する
            '存在する場合のみ帳票出力し、存在しない場合はパラメータを空で渡すため、
            '部門の誤設定を防ぐ。
            If pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg002ZALVANO010F010.Name Then
                '受領
                If Not String.IsNullOrEmpty(strLendItem_Nm1) AndAlso chkLendItem(pFrm, pFrm.dgv038ZALVANO010F010.DataSource, Enum_Lenditem.MedicalRecord) Then
                    ' Counts, dates and codes are copied from each control's Text exactly as
                    ' displayed, with no parsing. The combo box text is what becomes the stored
                    ' code, and the label caption is used as the recipient name.
                    udtDataRow.LENDITEM_NM1 = strLendItem_Nm1
                    '-----------------------------------------------------------------------
                    '// 貸出物1
                    '-----------------------------------------------------------------------
                    '--　行数
                    udtDataRow.RECORD_COUNT = pFrm.nud045ZALVANO010F010.Text
                    '--　受領日
                    udtDataRow.RECORD_RECEIPT_DT = pFrm.dte043ZALVANO010F010.Text
                    '--　受領者コード
                    udtDataRow.RECORD_RECIPIENT_CD = pFrm.cmb056ZALVANO010F010.Text
                    '--　受領者名
                    udtDataRow.RECORD_RECIPIENT_NM = pFrm.lbl057ZALVANO010F010.Text

                    '--　保管場所
                    udtDataRow.RECORD_KEEPLCT_CD = pFrm.cmb050ZALVANO010F010.Text
                    '保管場所マスタから該当データを取得
                    dtrRow = Me.getKeepLctRow(pFrm, Enum_Lenditem.MedicalRecord, udtDataRow.RECORD_KEEPLCT_CD)
                    ' Keep locations are keyed by item plus code. The slot's own item code is
                    ' passed so that the lookup selects the location row of this item and not one
                    ' that shares the code under another item.
                    If dtrRow IsNot Nothing Then
                        udtDataRow.RECORD_KEEPLCT_NM = dtrRow("KEEPLCT_NM").ToString
                        udtDataRow.RECORD_KEEPLCT_RNM = dtrRow("KEEPLCT_RNM").ToString
                    End If
                    '--　整理状況
                    udtDataRow.RECORD_ARG_STATUS_CD = pFrm.cmb053ZALVANO010F010.Text
                    '整理状況マスタから該当データを取得
                    dtrRow = Me.getArgStatusRow(pFrm, Enum_Lenditem.MedicalRecord, udtDataRow.RECORD_ARG_STATUS_CD)
                    ' Only the medical-record slot carries an arrange status. The summary slot and
                    ' the three further slots have no arrange-status fields in this header.
                    If dtrRow IsNot Nothing Then
                        udtDataRow.RECORD_ARG_STATUS_NM = dtrRow("ARG_STATUS_NM").ToString
                        udtDataRow.RECORD_ARG_STATUS_RNM = dtrRow("ARG_STATUS_RNM").ToString
                    End If

                    '--　管理状況
                    udtDataRow.RECORD_MNGSTATUS_CD = pFrm.cmb047ZALVANO010F010.Text
                    '管理状況マスタから該当データを取得
                    dtrRow = Me.getMngStatusRow(pFrm, Enum_Lenditem.MedicalRecord, udtDataRow.RECORD_MNGSTATUS_CD)
                    ' The short name is taken from MNGSTATUS1_RNM. The master also loads
                    ' MNGSTATUS2_RNM, but no header reads it.
                    If dtrRow IsNot Nothing Then
                        udtDataRow.RECORD_MNGSTATUS_NM = dtrRow("MNGSTATUS_NM").ToString
                        udtDataRow.RECORD_MNGSTATUS_RNM = dtrRow("MNGSTATUS1_RNM").ToString
                    End If

                End If

                '貸出物が存在するグリッドから、選択されている貸出物が存在するか確認する
                '存在する場合のみ帳票出力し、存在しない場合はパラメータを空で渡すため、
                '部門の誤設定を防ぐ。
                If Not String.IsNullOrEmpty(strLendItem_Nm2) AndAlso chkLendItem(pFrm, pFrm.dgv038ZALVANO010F010.DataSource, Enum_Lenditem.Summary) Then
                    ' The summary slot has no recipient fields. Instead it records a maker, an
                    ' approval date, a count, a keep location and a management status.
                    udtDataRow.LENDITEM_NM2 = strLendItem_Nm2
                    '-----------------------------------------------------------------------
                    '// 貸出物2
                    '-----------------------------------------------------------------------
                    '--　集計
                    udtDataRow.SUMMARY_COUNT = pFrm.nud063ZALVANO010F010.Text
                    '--　集計日
                    udtDataRow.SUMMARY_RECEIPT_DT = pFrm.dte061ZALVANO010F010.Text

                    '--　保管場所
                    udtDataRow.SUMMARY_KEEPLCT_CD = pFrm.cmb066ZALVANO010F010.Text
                    '保管場所マスタから該当データを取得
                    dtrRow = Me.getKeepLctRow(pFrm, Enum_Lenditem.Summary, udtDataRow.SUMMARY_KEEPLCT_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.SUMMARY_KEEPLCT_NM = dtrRow("KEEPLCT_NM").ToString
                        udtDataRow.SUMMARY_KEEPLCT_RNM = dtrRow("KEEPLCT_RNM").ToString
                    End If
                    '--　管理状況
                    udtDataRow.SUMMARY_MNGSTATUS_CD = pFrm.cmb064ZALVANO010F010.Text
                    '管理状況マスタから該当データを取得
                    dtrRow = Me.getMngStatusRow(pFrm, Enum_Lenditem.Summary, udtDataRow.SUMMARY_MNGSTATUS_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.SUMMARY_MNGSTATUS_NM = dtrRow("MNGSTATUS_NM").ToString
                        udtDataRow.SUMMARY_MNGSTATUS_RNM = dtrRow("MNGSTATUS1_RNM").ToString
                    End If

                    'メーカー
                    If pFrm.rdo069ZALVANO010F010.Checked = True Then
                        ' When the radio button is checked, its caption is used as the maker name
                        ' and the maker code is left empty. Otherwise the code comes from the
                        ' maker combo box and the name from the label beside it.
                        udtDataRow.SUMMARY_MAKER_CD = String.Empty
                        udtDataRow.SUMMARY_MAKER_NM = pFrm.rdo069ZALVANO010F010.Text
                    Else
                        udtDataRow.SUMMARY_MAKER_CD = pFrm.cmb072ZALVANO010F010.Text
                        udtDataRow.SUMMARY_MAKER_NM = pFrm.lbl073ZALVANO010F010.Text
                    End If
                    '2014/06/01 () Add Start -----
                    '--　承認日
                    udtDataRow.SUMMARY_APPROVAL_DT = pFrm.dte075ZALVANO010F010.Text
                    '2014/06/01 () Add End   -----

                End If
                '貸出物が存在するグリッドから、選択されている貸出物が存在するか確認する
                '存在する場合のみ帳票出力し、存在しない場合はパラメータを空で渡すため、
                '部門の誤設定を防ぐ。
                If Not String.IsNullOrEmpty(strLendItem_Nm3) AndAlso chkLendItem(pFrm, pFrm.dgv038ZALVANO010F010.DataSource, Enum_Lenditem.LendItem3) Then
                    ' The three further slots share one shape: a count, a date, a keep location
                    ' and a management status, each resolved against the master rows of the slot's
                    ' own item code. LendItem3 fills the OTHER1 fields, LendItem4 OTHER2 and
                    ' LendItem5 OTHER3.
                    udtDataRow.LENDITEM_NM3 = strLendItem_Nm3
                    '-----------------------------------------------------------------------
                    '// その他１
                    '-----------------------------------------------------------------------
                    '--　個数
                    udtDataRow.OTHER1_COUNT = pFrm.nud082ZALVANO010F010.Text
                    '--　更新日
                    udtDataRow.OTHER1_RECEIPT_DT = pFrm.dte080ZALVANO010F010.Text

                    '--　保管場所
                    udtDataRow.OTHER1_KEEPLCT_CD = pFrm.cmb085ZALVANO010F010.Text
                    '保管場所マスタから該当データを取得
                    dtrRow = Me.getKeepLctRow(pFrm, Enum_Lenditem.LendItem3, udtDataRow.OTHER1_KEEPLCT_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER1_KEEPLCT_NM = dtrRow("KEEPLCT_NM").ToString
                        udtDataRow.OTHER1_KEEPLCT_RNM = dtrRow("KEEPLCT_RNM").ToString
                    End If
                    '--　状況
                    udtDataRow.OTHER1_MNGSTATUS_CD = pFrm.cmb083ZALVANO010F010.Text
                    '管理状況マスタから該当データを取得
                    dtrRow = Me.getMngStatusRow(pFrm, Enum_Lenditem.LendItem3, udtDataRow.OTHER1_MNGSTATUS_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER1_MNGSTATUS_NM = dtrRow("MNGSTATUS_NM").ToString
                        udtDataRow.OTHER1_MNGSTATUS_RNM = dtrRow("MNGSTATUS1_RNM").ToString
                    End If

                End If

                '貸出物が存在するグリッドから、選択されている貸出物が存在するか確認する
                '存在する場合のみ帳票出力し、存在しない場合はパラメータを空で渡すため、
                '部門の誤設定を防ぐ。
                If Not String.IsNullOrEmpty(strLendItem_Nm4) AndAlso chkLendItem(pFrm, pFrm.dgv038ZALVANO010F010.DataSource, Enum_Lenditem.LendItem4) Then
                    udtDataRow.LENDITEM_NM4 = strLendItem_Nm4
                    '-----------------------------------------------------------------------
                    '// その他２
                    '-----------------------------------------------------------------------
                    '--　個数
                    udtDataRow.OTHER2_COUNT = pFrm.nud093ZALVANO010F010.Text
                    '--　更新日
                    udtDataRow.OTHER2_RECEIPT_DT = pFrm.dte091ZALVANO010F010.Text

                    '--　保管場所
                    udtDataRow.OTHER2_KEEPLCT_CD = pFrm.cmb096ZALVANO010F010.Text
                    '保管場所マスタから該当データを取得
                    dtrRow = Me.getKeepLctRow(pFrm, Enum_Lenditem.LendItem4, udtDataRow.OTHER2_KEEPLCT_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER2_KEEPLCT_NM = dtrRow("KEEPLCT_NM").ToString
                        udtDataRow.OTHER2_KEEPLCT_RNM = dtrRow("KEEPLCT_RNM").ToString
                    End If
                    '--　状況
                    udtDataRow.OTHER2_MNGSTATUS_CD = pFrm.cmb094ZALVANO010F010.Text
                    '管理状況マスタから該当データを取得
                    dtrRow = Me.getMngStatusRow(pFrm, Enum_Lenditem.LendItem4, udtDataRow.OTHER2_MNGSTATUS_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER2_MNGSTATUS_NM = dtrRow("MNGSTATUS_NM").ToString
                        udtDataRow.OTHER2_MNGSTATUS_RNM = dtrRow("MNGSTATUS1_RNM").ToString
                    End If

                End If

                '貸出物が存在するグリッドから、選択されている貸出物が存在するか確認する
                '存在する場合のみ帳票出力し、存在しない場合はパラメータを空で渡すため、
                '部門の誤設定を防ぐ。
                If Not String.IsNullOrEmpty(strLendItem_Nm5) AndAlso chkLendItem(pFrm, pFrm.dgv038ZALVANO010F010.DataSource, Enum_Lenditem.LendItem5) Then
                    udtDataRow.LENDITEM_NM5 = strLendItem_Nm5
                    '-----------------------------------------------------------------------
                    '// その他３
                    '-----------------------------------------------------------------------
                    '--　個数
                    udtDataRow.OTHER3_COUNT = pFrm.nud104ZALVANO010F010.Text
                    '--　更新日
                    udtDataRow.OTHER3_RECEIPT_DT = pFrm.dte102ZALVANO010F010.Text

                    '--　保管場所
                    udtDataRow.OTHER3_KEEPLCT_CD = pFrm.cmb107ZALVANO010F010.Text
                    '保管場所マスタから該当データを取得
                    dtrRow = Me.getKeepLctRow(pFrm, Enum_Lenditem.LendItem5, udtDataRow.OTHER3_KEEPLCT_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER3_KEEPLCT_NM = dtrRow("KEEPLCT_NM").ToString
                        udtDataRow.OTHER3_KEEPLCT_RNM = dtrRow("KEEPLCT_RNM").ToString
                    End If
                    '--　状況
                    udtDataRow.OTHER3_MNGSTATUS_CD = pFrm.cmb105ZALVANO010F010.Text
                    '管理状況マスタから該当データを取得
                    dtrRow = Me.getMngStatusRow(pFrm, Enum_Lenditem.LendItem5, udtDataRow.OTHER3_MNGSTATUS_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER3_MNGSTATUS_NM = dtrRow("MNGSTATUS_NM").ToString
                        udtDataRow.OTHER3_MNGSTATUS_RNM = dtrRow("MNGSTATUS1_RNM").ToString
                    End If

                End If

                ' PREMISES and TITLE are what separate the receipt list from the receipt-update
                ' list; the same header type carries both.
                udtDataRow.PREMISES = Enum_PremisesType.ReceiptNormal
                udtDataRow.TITLE = C_TITLE_RECEIPT
            Else
                '受領更新
                '貸出物が存在するグリッドから、選択されている貸出物が存在するか確認する
                '存在する場合のみ帳票出力し、存在しない場合はパラメータを空で渡すため、
                '部門の誤設定を防ぐ。
                If Not String.IsNullOrEmpty(strLendItem_Nm1) AndAlso chkLendItem(pFrm, pFrm.dgv292ZALVANO010F010.DataSource, Enum_Lenditem.MedicalRecord) Then
                    udtDataRow.LENDITEM_NM1 = strLendItem_Nm1
                    '-----------------------------------------------------------------------
                    '// 貸出物1
                    '-----------------------------------------------------------------------
                    '--　行数
                    udtDataRow.RECORD_COUNT = pFrm.nud299ZALVANO010F010.Text
                    '--　受領日
                    udtDataRow.RECORD_RECEIPT_DT = pFrm.dte297ZALVANO010F010.Text
                    '--　受領者コード
                    udtDataRow.RECORD_RECIPIENT_CD = pFrm.cmb310ZALVANO010F010.Text
                    '--　受領者名
                    udtDataRow.RECORD_RECIPIENT_NM = pFrm.lbl311ZALVANO010F010.Text

                    '--　保管場所
                    udtDataRow.RECORD_KEEPLCT_CD = pFrm.cmb304ZALVANO010F010.Text
                    '保管場所マスタから該当データを取得
                    dtrRow = Me.getKeepLctRow(pFrm, Enum_Lenditem.MedicalRecord, udtDataRow.RECORD_KEEPLCT_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.RECORD_KEEPLCT_NM = dtrRow("KEEPLCT_NM").ToString
                        udtDataRow.RECORD_KEEPLCT_RNM = dtrRow("KEEPLCT_RNM").ToString
                    End If
                    '--　整理状況
                    udtDataRow.RECORD_ARG_STATUS_CD = pFrm.cmb307ZALVANO010F010.Text
                    '整理状況マスタから該当データを取得
                    dtrRow = Me.getArgStatusRow(pFrm, Enum_Lenditem.MedicalRecord, udtDataRow.RECORD_ARG_STATUS_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.RECORD_ARG_STATUS_NM = dtrRow("ARG_STATUS_NM").ToString
                        udtDataRow.RECORD_ARG_STATUS_RNM = dtrRow("ARG_STATUS_RNM").ToString
                    End If

                    '--　管理状況
                    udtDataRow.RECORD_MNGSTATUS_CD = pFrm.cmb301ZALVANO010F010.Text
                    '管理状況マスタから該当データを取得
                    dtrRow = Me.getMngStatusRow(pFrm, Enum_Lenditem.MedicalRecord, udtDataRow.RECORD_MNGSTATUS_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.RECORD_MNGSTATUS_NM = dtrRow("MNGSTATUS_NM").ToString
                        udtDataRow.RECORD_MNGSTATUS_RNM = dtrRow("MNGSTATUS1_RNM").ToString
                    End If

                End If


                '貸出物が存在するグリッドから、選択されている貸出物が存在するか確認する
                '存在する場合のみ帳票出力し、存在しない場合はパラメータを空で渡すため、
                '部門の誤設定を防ぐ。
                If Not String.IsNullOrEmpty(strLendItem_Nm2) AndAlso chkLendItem(pFrm, pFrm.dgv292ZALVANO010F010.DataSource, Enum_Lenditem.Summary) Then
                    udtDataRow.LENDITEM_NM2 = strLendItem_Nm2
                    '-----------------------------------------------------------------------
                    '// 貸出物2
                    '-----------------------------------------------------------------------
                    '--　集計
                    udtDataRow.SUMMARY_COUNT = pFrm.nud317ZALVANO010F010.Text
                    '--　集計日
                    udtDataRow.SUMMARY_RECEIPT_DT = pFrm.dte315ZALVANO010F010.Text

                    '--　保管場所
                    udtDataRow.SUMMARY_KEEPLCT_CD = pFrm.cmb320ZALVANO010F010.Text
                    '保管場所マスタから該当データを取得
                    dtrRow = Me.getKeepLctRow(pFrm, Enum_Lenditem.Summary, udtDataRow.SUMMARY_KEEPLCT_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.SUMMARY_KEEPLCT_NM = dtrRow("KEEPLCT_NM").ToString
                        udtDataRow.SUMMARY_KEEPLCT_RNM = dtrRow("KEEPLCT_RNM").ToString
                    End If
                    '--　管理状況
                    udtDataRow.SUMMARY_MNGSTATUS_CD = pFrm.cmb318ZALVANO010F010.Text
                    '管理状況マスタから該当データを取得
                    dtrRow = Me.getMngStatusRow(pFrm, Enum_Lenditem.Summary, udtDataRow.SUMMARY_MNGSTATUS_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.SUMMARY_MNGSTATUS_NM = dtrRow("MNGSTATUS_NM").ToString
                        udtDataRow.SUMMARY_MNGSTATUS_RNM = dtrRow("MNGSTATUS1_RNM").ToString
                    End If

                    'メーカー
                    If pFrm.rdo323ZALVANO010F010.Checked = True Then
                        udtDataRow.SUMMARY_MAKER_CD = String.Empty
                        udtDataRow.SUMMARY_MAKER_NM = pFrm.rdo323ZALVANO010F010.Text
                    Else
                        udtDataRow.SUMMARY_MAKER_CD = pFrm.cmb326ZALVANO010F010.Text
                        udtDataRow.SUMMARY_MAKER_NM = pFrm.lbl327ZALVANO010F010.Text
                    End If
                    '--　承認日
                    udtDataRow.SUMMARY_APPROVAL_DT = pFrm.dte329ZALVANO010F010.Text

                End If
                '貸出物が存在するグリッドから、選択されている貸出物が存在するか確認する
                '存在する場合のみ帳票出力し、存在しない場合はパラメータを空で渡すため、
                '部門の誤設定を防ぐ。
                If Not String.IsNullOrEmpty(strLendItem_Nm3) AndAlso chkLendItem(pFrm, pFrm.dgv292ZALVANO010F010.DataSource, Enum_Lenditem.LendItem3) Then
                    udtDataRow.LENDITEM_NM3 = strLendItem_Nm3
                    '-----------------------------------------------------------------------
                    '// その他１
                    '-----------------------------------------------------------------------
                    '--　個数
                    udtDataRow.OTHER1_COUNT = pFrm.nud336ZALVANO010F010.Text
                    '--　更新日
                    udtDataRow.OTHER1_RECEIPT_DT = pFrm.dte334ZALVANO010F010.Text

                    '--　保管場所
                    udtDataRow.OTHER1_KEEPLCT_CD = pFrm.cmb339ZALVANO010F010.Text
                    '保管場所マスタから該当データを取得
                    dtrRow = Me.getKeepLctRow(pFrm, Enum_Lenditem.LendItem3, udtDataRow.OTHER1_KEEPLCT_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER1_KEEPLCT_NM = dtrRow("KEEPLCT_NM").ToString
                        udtDataRow.OTHER1_KEEPLCT_RNM = dtrRow("KEEPLCT_RNM").ToString
                    End If
                    '--　状況
                    udtDataRow.OTHER1_MNGSTATUS_CD = pFrm.cmb337ZALVANO010F010.Text
                    '管理状況マスタから該当データを取得
                    dtrRow = Me.getMngStatusRow(pFrm, Enum_Lenditem.LendItem3, udtDataRow.OTHER1_MNGSTATUS_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER1_MNGSTATUS_NM = dtrRow("MNGSTATUS_NM").ToString
                        udtDataRow.OTHER1_MNGSTATUS_RNM = dtrRow("MNGSTATUS1_RNM").ToString
                    End If

                End If

                '貸出物が存在するグリッドから、選択されている貸出物が存在するか確認する
                '存在する場合のみ帳票出力し、存在しない場合はパラメータを空で渡すため、
                '部門の誤設定を防ぐ。
                If Not String.IsNullOrEmpty(strLendItem_Nm4) AndAlso chkLendItem(pFrm, pFrm.dgv292ZALVANO010F010.DataSource, Enum_Lenditem.LendItem4) Then
                    udtDataRow.LENDITEM_NM4 = strLendItem_Nm4
                    '-----------------------------------------------------------------------
                    '// その他２
                    '-----------------------------------------------------------------------
                    '--　個数
                    udtDataRow.OTHER2_COUNT = pFrm.nud347ZALVANO010F010.Text
                    '--　更新日
                    udtDataRow.OTHER2_RECEIPT_DT = pFrm.dte345ZALVANO010F010.Text

                    '--　保管場所
                    udtDataRow.OTHER2_KEEPLCT_CD = pFrm.cmb350ZALVANO010F010.Text
                    '保管場所マスタから該当データを取得
                    dtrRow = Me.getKeepLctRow(pFrm, Enum_Lenditem.LendItem4, udtDataRow.OTHER2_KEEPLCT_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER2_KEEPLCT_NM = dtrRow("KEEPLCT_NM").ToString
                        udtDataRow.OTHER2_KEEPLCT_RNM = dtrRow("KEEPLCT_RNM").ToString
                    End If
                    '--　状況
                    udtDataRow.OTHER2_MNGSTATUS_CD = pFrm.cmb348ZALVANO010F010.Text
                    '管理状況マスタから該当データを取得
                    dtrRow = Me.getMngStatusRow(pFrm, Enum_Lenditem.LendItem4, udtDataRow.OTHER2_MNGSTATUS_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER2_MNGSTATUS_NM = dtrRow("MNGSTATUS_NM").ToString
                        udtDataRow.OTHER2_MNGSTATUS_RNM = dtrRow("MNGSTATUS1_RNM").ToString
                    End If

                End If
                '貸出物が存在するグリッドから、選択されている貸出物が存在するか確認する
                '存在する場合のみ帳票出力し、存在しない場合はパラメータを空で渡すため、
                '部門の誤設定を防ぐ。
                If Not String.IsNullOrEmpty(strLendItem_Nm5) AndAlso chkLendItem(pFrm, pFrm.dgv292ZALVANO010F010.DataSource, Enum_Lenditem.LendItem5) Then
                    udtDataRow.LENDITEM_NM5 = strLendItem_Nm5
                    '-----------------------------------------------------------------------
                    '// その他３
                    '-----------------------------------------------------------------------
                    '--　個数
                    udtDataRow.OTHER3_COUNT = pFrm.nud358ZALVANO010F010.Text
                    '--　更新日
                    udtDataRow.OTHER3_RECEIPT_DT = pFrm.dte356ZALVANO010F010.Text

                    '--　保管場所
                    udtDataRow.OTHER3_KEEPLCT_CD = pFrm.cmb361ZALVANO010F010.Text
                    '保管場所マスタから該当データを取得
                    dtrRow = Me.getKeepLctRow(pFrm, Enum_Lenditem.LendItem5, udtDataRow.OTHER3_KEEPLCT_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER3_KEEPLCT_NM = dtrRow("KEEPLCT_NM").ToString
                        udtDataRow.OTHER3_KEEPLCT_RNM = dtrRow("KEEPLCT_RNM").ToString
                    End If
                    '--　状況
                    udtDataRow.OTHER3_MNGSTATUS_CD = pFrm.cmb359ZALVANO010F010.Text
                    '管理状況マスタから該当データを取得
                    dtrRow = Me.getMngStatusRow(pFrm, Enum_Lenditem.LendItem5, udtDataRow.OTHER3_MNGSTATUS_CD)
                    If dtrRow IsNot Nothing Then
                        udtDataRow.OTHER3_MNGSTATUS_NM = dtrRow("MNGSTATUS_NM").ToString
                        udtDataRow.OTHER3_MNGSTATUS_RNM = dtrRow("MNGSTATUS1_RNM").ToString
                    End If

                End If

                ' Any tab other than the receipt tab ends here and is labelled as the
                ' receipt-update list.
                udtDataRow.PREMISES = Enum_PremisesType.Receipt
                udtDataRow.TITLE = C_TITLE_UPDATE
            End If

            ' Both branches share these trailing values. DPM_NM can be Nothing when the
            ' environment switch for department names is off. BYOREKI_NO_TITLE is read from
            ' environment value ENV_00001.
            udtDataRow.DPM_NM = GetDpmNm(pFrm)
            udtDataRow.BYOREKI_NO_TITLE = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)

            Return udtDataRow
        Catch ex As Exception
            Throw
        Finally
            cliCom = Nothing
            cliLORRIRIA_LENDITM = Nothing
            cliMTM_LENDITEM_MNGSTATUS = Nothing
        End Try
    End Function

    ''' <summary>
    ''' すべての貸出物に選択された貸出物が存在するか調べる
    ''' </summary>
    ''' <param name="pFrm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkLendItem(ByVal pFrm As ZALVANO010F010, ByVal dat As DataTable, ByVal enumLendItem_Cd As clsConst.Enum_Lenditem) As Boolean
        ' Returns whether the given table has any row whose LENDITEM_CD matches the item's code.
        ' It creates its own local clsCom, so it does not depend on the field. DataTable.Select
        ' scans the table's rows and not the grid's view, so rows hidden by a view filter still
        ' count. An empty table gives False.
        pFrm.log(clsSysMst.logLevel.DBG, "chkLendItem", "貸出物存在判定")

        Dim cliCom As New BRIVIVEL.clsCom

        Try
            If dat.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(CInt(enumLendItem_Cd)) & "'").Length > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        Finally
            cliCom = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 貸出：出力用ヘッダーデータ取得
    ''' </summary>
    ''' <param name="pFrm"></param>
    ''' <param name="pExedMode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetPrintLendHeaderDataReturn(ByVal pFrm As ZALVANO010F010, ByVal pExedMode As ZALVANO010F010.Enum_ExecStatusLend) As datLendHeader
        pFrm.log(clsSysMst.logLevel.DBG, "GetPrintLendHeaderDataReturn", "貸出：出力用ヘッダーデータ取得 Start")

        Try
            cliCom = New BRIVIVEL.clsCom
            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            Dim udtDataRow As datLendHeader = New datLendHeader
            Dim dtrRow As DataRow

            ' The lend tab reads the 1xx controls and takes the slip code the form holds in
            ' pstrSlip_Cd. Every other tab is handled as lend update: it reads the 4xx controls
            ' and leaves the slip code empty.
            If pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg127ZALVANO010F010.Name Then
                '伝票コード取得
                udtDataRow.SLIP_CD = pFrm.pstrSlip_Cd
                '貸出日
                udtDataRow.ISSUE_DT = pFrm.dte167ZALVANO010F010.Text
                '返却予定日
                udtDataRow.EXPECTBACK_DT = pFrm.dte179ZALVANO010F010.Text
                '貸出目的コード
                udtDataRow.LENDAIM_CD = pFrm.cmb164ZALVANO010F010.Text
                '貸出目的マスタから該当データを取得
                dtrRow = Me.getLendAimRow(pFrm, udtDataRow.LENDAIM_CD)
                ' A lend aim code not found in the master leaves both names unset, so the header
                ' still carries the code but shows blank names.
                If dtrRow IsNot Nothing Then
                    udtDataRow.LENDAIM_NM = dtrRow("LENDAIM_NM").ToString
                    udtDataRow.LENDAIM_RNM = dtrRow("LENDAIM_RNM").ToString
                End If

                '貸出場所コード
                udtDataRow.LCT_CD = pFrm.cmb176ZALVANO010F010.Text
                '貸出地所在場所マスタから該当データを取得
                dtrRow = Me.getLctRow(pFrm, udtDataRow.LCT_CD)
                If dtrRow IsNot Nothing Then
                    udtDataRow.LCT_NM = dtrRow("LCT_NM").ToString
                    udtDataRow.LCT_RNM = dtrRow("LCT_RNM").ToString
                End If

                '借受者情報
                udtDataRow.BORROWER_CD = pFrm.cmb169ZALVANO010F010.Text
                ' The borrower and taker names are taken from the text boxes as typed, not from
                ' the staff master. Only the two divisions and the lend clerk are resolved to
                ' names through the masters.
                udtDataRow.BORROWER_NM = pFrm.txt170ZALVANO010F010.Text

                udtDataRow.BORROWER_DIV = pFrm.cmb172ZALVANO010F010.Text
                '職員部門マスタから該当データを取得
                dtrRow = Me.getStaffDivRow(pFrm, udtDataRow.BORROWER_DIV)
                ' Borrower and taker divisions are both resolved through the staff division
                ' master, and only the full division name is copied. The short name STAFFDIV_RNM
                ' is used only in the detail rows.
                If dtrRow IsNot Nothing Then
                    udtDataRow.BORROWER_DIV_NM = dtrRow("STAFFDIV_NM").ToString
                End If
                '持出者情報
                udtDataRow.TAKER_CD = pFrm.cmb181ZALVANO010F010.Text
                udtDataRow.TAKER_NM = pFrm.txt182ZALVANO010F010.Text

                udtDataRow.TAKER_DIV = pFrm.cmb184ZALVANO010F010.Text
                '職員部門マスタから該当データを取得
                dtrRow = Me.getStaffDivRow(pFrm, udtDataRow.TAKER_DIV)
                If dtrRow IsNot Nothing Then
                    udtDataRow.TAKER_DIV_NM = dtrRow("STAFFDIV_NM").ToString
                End If

                '備考
                udtDataRow.REMARKS = pFrm.txt187ZALVANO010F010.Text
                '貸出担当者情報
                udtDataRow.LENDCLERK_CD = pFrm.cmb189ZALVANO010F010.Text
                '職員マスタから該当データを取得
                dtrRow = Me.getStaffRow(pFrm, udtDataRow.LENDCLERK_CD)
                ' The lend clerk name comes from the staff master row whose STAFF_CD equals the
                ' combo box text. An unknown code leaves LENDCLERK_NM unset.
                If dtrRow IsNot Nothing Then
                    udtDataRow.LENDCLERK_NM = dtrRow("STAFF_NM").ToString
                End If

                udtDataRow.PREMISES = Enum_PremisesType.LendNormal
                ' pExedMode matters only on the lend tab. eLendPrepare gives the prepare title
                ' with the status label, and any other mode gives the plain lend title with the
                ' not-lendable label. The lend-update branch below ignores pExedMode.
                If pExedMode = ZALVANO010F010.Enum_ExecStatusLend.eLendPrepare Then
                    '貸出準備一覧
                    udtDataRow.TITLE = C_TITLE_LENDPREPARE
                    'ステータスは状況とする
                    udtDataRow.STATUS = CST_STATUS_LENDPREPARE
                Else
                    '貸出一覧
                    udtDataRow.TITLE = C_TITLE_LEND
                    'ステータスは貸出不可理由とする
                    udtDataRow.STATUS = CST_STATUS_LEND
                End If

            Else
                '伝票コード取得
                udtDataRow.SLIP_CD = String.Empty
                '貸出日
                udtDataRow.ISSUE_DT = pFrm.dte402ZALVANO010F010.Text
                '返却予定日
                udtDataRow.EXPECTBACK_DT = pFrm.dte413ZALVANO010F010.Text
                '貸出目的コード
                udtDataRow.LENDAIM_CD = pFrm.cmb399ZALVANO010F010.Text
                '貸出目的マスタから該当データを取得
                dtrRow = Me.getLendAimRow(pFrm, udtDataRow.LENDAIM_CD)
                If dtrRow IsNot Nothing Then
                    udtDataRow.LENDAIM_NM = dtrRow("LENDAIM_NM").ToString
                    udtDataRow.LENDAIM_RNM = dtrRow("LENDAIM_RNM").ToString
                End If

                '貸出場所コード
                udtDataRow.LCT_CD = pFrm.cmb410ZALVANO010F010.Text
                '貸出地所在場所マスタから該当データを取得
                dtrRow = Me.getLctRow(pFrm, udtDataRow.LCT_CD)
                If dtrRow IsNot Nothing Then
                    udtDataRow.LCT_NM = dtrRow("LCT_NM").ToString
                    udtDataRow.LCT_RNM = dtrRow("LCT_RNM").ToString
                End If

                '借受者情報
                udtDataRow.BORROWER_CD = pFrm.cmb404ZALVANO010F010.Text
                udtDataRow.BORROWER_NM = pFrm.txt405ZALVANO010F010.Text

                udtDataRow.BORROWER_DIV = pFrm.cmb407ZALVANO010F010.Text
                '職員部門マスタから該当データを取得
                dtrRow = Me.getStaffDivRow(pFrm, udtDataRow.BORROWER_DIV)
                If dtrRow IsNot Nothing Then
                    udtDataRow.BORROWER_DIV_NM = dtrRow("STAFFDIV_NM").ToString
                End If
                '持出者情報
                udtDataRow.TAKER_CD = pFrm.cmb415ZALVANO010F010.Text
                udtDataRow.TAKER_NM = pFrm.txt416ZALVANO010F010.Text

                udtDataRow.TAKER_DIV = pFrm.cmb418ZALVANO010F010.Text
                '職員部門マスタから該当データを取得
                dtrRow = Me.getStaffDivRow(pFrm, udtDataRow.TAKER_DIV)
                If dtrRow IsNot Nothing Then
                    udtDataRow.TAKER_DIV_NM = dtrRow("STAFFDIV_NM").ToString
                End If

                '備考
                udtDataRow.REMARKS = pFrm.txt421ZALVANO010F010.Text
                '貸出担当者情報
                udtDataRow.LENDCLERK_CD = pFrm.cmb423ZALVANO010F010.Text
                '職員マスタから該当データを取得
                dtrRow = Me.getStaffRow(pFrm, udtDataRow.LENDCLERK_CD)
                If dtrRow IsNot Nothing Then
                    udtDataRow.LENDCLERK_NM = dtrRow("STAFF_NM").ToString
                End If

                ' The lend-update list uses its own PREMISES value and always shows the status
                ' label, whatever pExedMode holds.
                udtDataRow.PREMISES = Enum_PremisesType.LendUpdate
                '貸出更新一覧
                udtDataRow.TITLE = C_TITLE_LENDUPDATE
                'ステータスは状況とする
                udtDataRow.STATUS = CST_STATUS_LENDUPDATE
            End If

            udtDataRow.DPM_NM = GetDpmNm(pFrm)
            udtDataRow.BYOREKI_NO_TITLE = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)

            Return udtDataRow
        Catch ex As Exception
            Throw
        Finally
            cliCom = Nothing
            cliLORRIRIA_LENDITM = Nothing
            cliMTM_LENDITEM_MNGSTATUS = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 返却：出力用ヘッダーデータ取得 
    ''' </summary>
    ''' <param name="pFrm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetPrintBackHeaderDataReturn(ByVal pFrm As ZALVANO010F010) As datBackHeader
        pFrm.log(clsSysMst.logLevel.DBG, "GetPrintBackHeaderDataReturn", "返却：出力用ヘッダーデータ取得 Start")

        Try
            cliCom = New BRIVIVEL.clsCom
            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            ' Only the return date and the return clerk are read from the form. The clerk code is
            ' resolved against the staff master, and the title, PREMISES and trailing values are
            ' fixed or shared with the other headers.
            Dim udtDataRow As datBackHeader = New datBackHeader
            Dim dtrRow As DataRow

            '返却日
            udtDataRow.BACK_DT = pFrm.dte243ZALVANO010F010.Text
            '返却担当者コード
            udtDataRow.BACKCLERK_CD = pFrm.cmb245ZALVANO010F010.Text
            '職員マスタから該当データを取得
            dtrRow = Me.getStaffRow(pFrm, udtDataRow.BACKCLERK_CD)
            ' An unknown return clerk code leaves BACKCLERK_NM unset, while the code itself still
            ' appears in the header.
            If dtrRow IsNot Nothing Then
                udtDataRow.BACKCLERK_NM = dtrRow("STAFF_NM").ToString
            End If

            udtDataRow.PREMISES = Enum_PremisesType.BackNormal
            '返却一覧
            udtDataRow.TITLE = C_TITLE_BACK

            udtDataRow.DPM_NM = GetDpmNm(pFrm)
            udtDataRow.BYOREKI_NO_TITLE = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)


            Return udtDataRow
        Catch ex As Exception
            Throw
        Finally
            cliCom = Nothing
            cliLORRIRIA_LENDITM = Nothing
            cliMTM_LENDITEM_MNGSTATUS = Nothing
        End Try
    End Function


    ''' <summary>
    ''' 受領・貸出：出力用データ取得処理
    ''' </summary>
    ''' <param name="pFrm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetPrintDataReturn(ByVal pFrm As ZALVANO010F010, ByVal bDisplayName As Boolean, Optional ByVal pNonPutFlg As Boolean = False) As DataTable
        pFrm.log(clsSysMst.logLevel.DBG, "GetPrintDataReturn", "受領・貸出：出力用データ取得 Start")

        ' Builds the detail table for the selected tab in order: copy the grid, add helper
        ' columns, optionally drop unselected rows, then enrich each row. Enrichment adds history,
        ' stored item values, form values and master names, masks patient names if asked, and
        ' flips UPDATED. All edits go into the copy made below, not into the grid's own table.
        Dim dt As DataTable = Nothing

        Try
            cliCom = New BRIVIVEL.clsCom
            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS
            Dim dtrDefaultRow As DataRow
            Dim dtrRow As DataRow

            ' DefaultView.ToTable copies the rows the grid's view currently shows, in its sort
            ' order, into a new table. DirectCast requires each grid's DataSource to be a
            ' DataTable. A tab not listed returns Nothing, and Finally still clears the clients.
            Select Case pFrm.tab001ZALVANO010F010.SelectedTab.Name
                Case pFrm.tpg002ZALVANO010F010.Name '受領
                    dt = DirectCast(pFrm.dgv038ZALVANO010F010.DataSource, DataTable).DefaultView.ToTable
                Case pFrm.tpg127ZALVANO010F010.Name '貸出 2017/11/22
                    dt = DirectCast(pFrm.dgv162ZALVANO010F010.DataSource, DataTable).DefaultView.ToTable
                Case pFrm.tpg214ZALVANO010F010.Name '返却
                    dt = DirectCast(pFrm.dgv241ZALVANO010F010.DataSource, DataTable).DefaultView.ToTable
                Case pFrm.tpg260ZALVANO010F010.Name '受領更新
                    dt = DirectCast(pFrm.dgv292ZALVANO010F010.DataSource, DataTable).DefaultView.ToTable
                Case pFrm.tpg381ZALVANO010F010.Name '貸出更新
                    dt = DirectCast(pFrm.dgv397ZALVANO010F010.DataSource, DataTable).DefaultView.ToTable
                Case Else
                    Return Nothing
            End Select

            '不足分の列追加
            dt = AddColumns(pFrm, dt)

            ' With pNonPutFlg True every row is kept. With False, a row is kept only if SELECTED
            ' holds the check-on value and UPDATED holds "1". The loop walks from the last index
            ' down so the remaining indexes stay valid if a row is removed at once, and
            ' AcceptChanges drops any row still marked Deleted. Example: rows whose (SELECTED,
            ' UPDATED) are (on, 1), (on, 0) and (off, 1) leave only the first.
            If Not pNonPutFlg Then
                'チェックが付いた行の情報のみをエクセルに出力する(受領のみでOK
                For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                    If dt.Rows(i).Item("SELECTED").ToString = CStr(Enum_CheckBox_Flg.CheckOn) AndAlso dt.Rows(i).Item("UPDATED").ToString = CStr(1) Then
                    Else
                        dt.Rows(i).Delete()
                    End If
                Next
                dt.AcceptChanges()
            End If

            ' The lend item row fetched here also supplies UNIT_CD to the Select below. A code
            ' missing from the master gives an empty UNIT_CD, so no history is read for that row.
            For Each dtrRow In dt.Rows
                '貸出物名
                dtrDefaultRow = Me.getLendItemRow(pFrm, dtrRow("LENDITEM_CD").ToString)
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("LENDITEM_NM") = dtrDefaultRow("LENDITEM_NM").ToString
                End If

                ' UNIT_CD picks the history source. "0" reads the department-history row by
                ' patient, admission and department numbers. "1" reads the admission row. "2"
                ' reads the admission row too, but sets the three route and outcome codes to
                ' DBNull and copies only HSP_DAYS, leaving START_DT as the grid had it. Any other
                ' value leaves these columns untouched.
                Select Case If(dtrDefaultRow Is Nothing, String.Empty, dtrDefaultRow("UNIT_CD").ToString)
                    Case "0"
                        '科歴情報取得
                        Dim _tblCh As DataTable

                        ' CInt throws for an empty or non-numeric HSP_HISTORY_NO or CH_NO, so
                        ' every row that reaches this branch needs both as whole numbers. When
                        ' several history rows come back, only the first is used.
                        _tblCh = getCh(pFrm, dtrRow("PATIENT_NO").ToString, CInt(dtrRow("HSP_HISTORY_NO").ToString), CInt(dtrRow("CH_NO").ToString))
                        If _tblCh IsNot Nothing AndAlso _tblCh.Rows.Count > 0 Then
                            '開始日
                            dtrRow("START_DT") = _tblCh.Rows(0)("START_DT").ToString
                            '退院経路
                            dtrRow("OUT_HSP_CNL_CD") = _tblCh.Rows(0)("OUT_HSP_CNL_CD").ToString
                            '退院転帰
                            dtrRow("OUT_HSP_OUTCOME_CD") = _tblCh.Rows(0)("OUT_HSP_OUTCOME_CD").ToString
                            '入院経路
                            dtrRow("HSP_CNL_CD") = _tblCh.Rows(0)("HSP_CNL_CD").ToString
                            '入院日数
                            dtrRow("HSP_DAYS") = _tblCh.Rows(0)("HSP_DAYS")
                        End If

                    Case "1"
                        '入退院歴情報取得
                        Dim _tblHsp As DataTable

                        ' Only HSP_HISTORY_NO is converted here. CH_NO is not read for
                        ' admission-level items, so it may be empty for them.
                        _tblHsp = getHsp(pFrm, dtrRow("PATIENT_NO").ToString, CInt(dtrRow("HSP_HISTORY_NO").ToString))
                        If _tblHsp IsNot Nothing AndAlso _tblHsp.Rows.Count > 0 Then
                            '開始日
                            dtrRow("START_DT") = _tblHsp.Rows(0)("START_DT").ToString
                            '退院経路
                            dtrRow("OUT_HSP_CNL_CD") = _tblHsp.Rows(0)("OUT_HSP_CNL_CD").ToString
                            '退院転帰
                            dtrRow("OUT_HSP_OUTCOME_CD") = _tblHsp.Rows(0)("OUT_HSP_OUTCOME_CD").ToString
                            '入院経路
                            dtrRow("HSP_CNL_CD") = _tblHsp.Rows(0)("HSP_CNL_CD").ToString
                            '入院日数
                            dtrRow("HSP_DAYS") = _tblHsp.Rows(0)("HSP_DAYS")
                        End If

                    ' Even though the three codes are cleared, they are set only when an admission
                    ' row exists; without one the grid values stay as copied.
                    Case "2"
                        '入退院歴情報取得
                        Dim _tblHsp As DataTable

                        _tblHsp = getHsp(pFrm, dtrRow("PATIENT_NO").ToString, CInt(dtrRow("HSP_HISTORY_NO").ToString))
                        If _tblHsp IsNot Nothing AndAlso _tblHsp.Rows.Count > 0 Then
                            '退院経路
                            dtrRow("OUT_HSP_CNL_CD") = System.DBNull.Value
                            '退院転帰
                            dtrRow("OUT_HSP_OUTCOME_CD") = System.DBNull.Value
                            '入院経路
                            dtrRow("HSP_CNL_CD") = System.DBNull.Value
                            '入院日数
                            dtrRow("HSP_DAYS") = _tblHsp.Rows(0)("HSP_DAYS")
                        End If
                    Case Else
                End Select

                ' Only the receipt and receipt-update tabs reread the stored item values and the
                ' open lend dates. On those tabs the database values replace whatever the grid
                ' copy held, but only when a row is found.
                If pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg002ZALVANO010F010.Name OrElse
                    pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg260ZALVANO010F010.Name _
                    Then
                    '貸出物情報（貸出日・返却予定日）を取得
                    Dim _tblLendItm As DataTable
                    Dim _tblLend As DataTable
                    _tblLendItm = New DataTable
                    ' getLendItmInfo returns Nothing for a code outside the five known items, and
                    ' the check below treats that the same as finding no data.
                    _tblLendItm = getLendItmInfo(pFrm, dtrRow("PATIENT_NO").ToString, CInt(dtrRow("HSP_HISTORY_NO").ToString), CInt(dtrRow("CH_NO").ToString), dtrRow("LENDITEM_CD").ToString)
                    If _tblLendItm IsNot Nothing AndAlso _tblLendItm.Rows.Count > 0 Then
                        '受領日
                        dtrRow("RECEIPT_DT") = _tblLendItm.Rows(0)("RECEIPT_DT").ToString
                        '個数
                        dtrRow("CNT") = _tblLendItm.Rows(0)("CNT")
                        '管理状況コード
                        dtrRow("MNGSTATUS_CD") = _tblLendItm.Rows(0)("MNGSTATUS_CD").ToString

                        '保管場所
                        dtrRow("KEEPLCT_CD") = _tblLendItm.Rows(0)("KEEPLCT_CD").ToString

                        '整理状況
                        dtrRow("ARG_STATUS_CD") = _tblLendItm.Rows(0)("ARG_STATUS_CD").ToString

                        '受領担当者
                        dtrRow("RECIPIENT_CD") = _tblLendItm.Rows(0)("RECIPIENT_CD").ToString

                        'メーカー
                        dtrRow("MAKER_CD") = _tblLendItm.Rows(0)("MAKER_CD").ToString
                    End If

                    ' getLendInfo returns only lends with no return date, so an item already
                    ' returned gets no issue or expected-return date here. If more than one open
                    ' lend exists, the first returned row is used.
                    _tblLend = getLendInfo(pFrm, dtrRow("PATIENT_NO").ToString, CInt(dtrRow("HSP_HISTORY_NO").ToString), CInt(dtrRow("CH_NO").ToString), dtrRow("LENDITEM_CD").ToString)
                    If _tblLend IsNot Nothing AndAlso _tblLend.Rows.Count > 0 Then
                        '貸出日
                        dtrRow("ISSUE_DT") = _tblLend.Rows(0)("ISSUE_DT").ToString
                        '返却予定日
                        dtrRow("EXPECTBACK_DT") = _tblLend.Rows(0)("EXPECTBACK_DT").ToString
                    End If

                End If

                ' On the lend and lend-update tabs, every row is overwritten with the same values
                ' from the form. These are the controls the matching header method reads, so
                ' detail and header show the same aim, place, dates, people and remarks. The
                ' return tab stamps only the return date.
                Select Case pFrm.tab001ZALVANO010F010.SelectedTab.Name
                    Case pFrm.tpg127ZALVANO010F010.Name '貸出 '2017/11/22
                        '貸出物情報：【貸出目的】
                        dtrRow("LENDAIM_CD") = pFrm.cmb164ZALVANO010F010.Text
                        '貸出物情報：【貸出場所】
                        dtrRow("LCT_CD") = pFrm.cmb176ZALVANO010F010.Text
                        '貸出物情報：【貸出日】
                        dtrRow("ISSUE_DT") = pFrm.dte167ZALVANO010F010.Text
                        '貸出物情報：【返却予定日】
                        dtrRow("EXPECTBACK_DT") = pFrm.dte179ZALVANO010F010.Text
                        '貸出物情報：【借受者部門】
                        dtrRow("BORROWER_DIV") = pFrm.cmb172ZALVANO010F010.Text
                        '貸出物情報：【借受者】
                        dtrRow("BORROWER_CD") = pFrm.cmb169ZALVANO010F010.Text
                        '貸出物情報：【借受者名】
                        dtrRow("BORROWER_NM") = pFrm.txt170ZALVANO010F010.Text
                        '貸出物情報：【持出者部門】
                        dtrRow("TAKER_DIV") = pFrm.cmb184ZALVANO010F010.Text
                        '貸出物情報：【持出者】
                        dtrRow("TAKER_CD") = pFrm.cmb181ZALVANO010F010.Text
                        '貸出物情報：【持出者名】
                        dtrRow("TAKER_NM") = pFrm.txt182ZALVANO010F010.Text
                        '貸出物情報：【備考】
                        dtrRow("REMARKS") = pFrm.txt187ZALVANO010F010.Text
                        '貸出物情報：【貸出者】
                        dtrRow("LENDCLERK_CD") = pFrm.cmb189ZALVANO010F010.Text
                    Case pFrm.tpg381ZALVANO010F010.Name '貸出更新 '2017/11/28
                        '貸出物情報：【貸出目的】
                        dtrRow("LENDAIM_CD") = pFrm.cmb399ZALVANO010F010.Text
                        '貸出物情報：【貸出場所】
                        dtrRow("LCT_CD") = pFrm.cmb410ZALVANO010F010.Text
                        '貸出物情報：【貸出日】
                        dtrRow("ISSUE_DT") = pFrm.dte402ZALVANO010F010.Text
                        '貸出物情報：【返却予定日】
                        dtrRow("EXPECTBACK_DT") = pFrm.dte413ZALVANO010F010.Text
                        '貸出物情報：【借受者部門】
                        dtrRow("BORROWER_DIV") = pFrm.cmb407ZALVANO010F010.Text
                        '貸出物情報：【借受者】
                        dtrRow("BORROWER_CD") = pFrm.cmb404ZALVANO010F010.Text
                        '貸出物情報：【借受者名】
                        dtrRow("BORROWER_NM") = pFrm.txt405ZALVANO010F010.Text
                        '貸出物情報：【持出者部門】
                        dtrRow("TAKER_DIV") = pFrm.cmb418ZALVANO010F010.Text
                        '貸出物情報：【持出者】
                        dtrRow("TAKER_CD") = pFrm.cmb415ZALVANO010F010.Text
                        '貸出物情報：【持出者名】
                        dtrRow("TAKER_NM") = pFrm.txt416ZALVANO010F010.Text
                        '貸出物情報：【備考】
                        dtrRow("REMARKS") = pFrm.txt421ZALVANO010F010.Text
                        '貸出物情報：【貸出者】
                        dtrRow("LENDCLERK_CD") = pFrm.cmb423ZALVANO010F010.Text
                    ' Every row on the return tab gets the same return date, taken as displayed
                    ' text.
                    Case pFrm.tpg214ZALVANO010F010.Name ' 返却
                        '返却日
                        dtrRow("BACK_DT") = pFrm.dte243ZALVANO010F010.Text

                End Select
                '診療科ソート用追加
                dtrDefaultRow = Me.getDeptRow(pFrm, dtrRow("DEPT_CD").ToString)
                ' Each lookup from here copies a name and, where the master has one, its DSPORDER
                ' into an integer column added by AddColumns, so the output can be sorted by
                ' master order. A code missing from its master leaves those columns DBNull.
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("DEPT_DSPORDER") = dtrDefaultRow("DSPORDER")
                    dtrRow("DEPT_NM") = dtrDefaultRow("DEPT_NM").ToString
                End If
                '管理状況ソート用追加
                dtrDefaultRow = Me.getMngStatusRow(pFrm, dtrRow("LENDITEM_CD").ToString, dtrRow("MNGSTATUS_CD").ToString)
                ' Management status is keyed by item plus status code, so the row's own
                ' LENDITEM_CD decides which status set applies. The dtrDefaultRow assigned here is
                ' reused by the lend-update block that follows.
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("MNGSTATUS_NM") = dtrDefaultRow("MNGSTATUS_NM").ToString
                    dtrRow("MNGSTATUS1_RNM") = dtrDefaultRow("MNGSTATUS1_RNM").ToString
                    dtrRow("MNGSTATUS_DSPORDER") = dtrDefaultRow("DSPORDER")
                End If

                'DSPORDER適応の箇所は変換後の欄に対応していないのでC_FIXED_CD2で対応(しかテンプレートに項目がない)
                If pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg381ZALVANO010F010.Name Then
                    ' On the lend-update tab, NOTLENDBARIANCE shows the status name only when the
                    ' status master row has FIXED_CD2 equal to "1". This relies on dtrDefaultRow
                    ' still holding the management status row, so no other lookup may be placed
                    ' between the two blocks. NOTLENDBARIANCE is not among the added columns, so
                    ' the lend-update grid table must already have it.
                    dtrRow("NOTLENDBARIANCE") = Nothing
                    If dtrDefaultRow IsNot Nothing Then
                        If dtrDefaultRow("FIXED_CD2").ToString = CStr(1) Then
                            dtrRow("NOTLENDBARIANCE") = dtrRow("MNGSTATUS_NM").ToString
                        End If
                    End If
                End If

                '貸出場所ソート用追加
                dtrDefaultRow = Me.getLctRow(pFrm, dtrRow("LCT_CD").ToString)
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("LCT_NM") = dtrDefaultRow("LCT_NM").ToString
                    dtrRow("LCT_RNM") = dtrDefaultRow("LCT_RNM").ToString

                    dtrRow("LCT_DSPORDER") = dtrDefaultRow("DSPORDER")
                End If
                '整理状況ソート用追加
                dtrDefaultRow = Me.getArgStatusRow(pFrm, dtrRow("LENDITEM_CD").ToString, dtrRow("ARG_STATUS_CD").ToString)
                ' Arrange status and keep location are also keyed by item plus code, so the same
                ' status or location code can yield different names for different items.
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("ARG_STATUS_NM") = dtrDefaultRow("ARG_STATUS_NM").ToString
                    dtrRow("ARG_STATUS_RNM") = dtrDefaultRow("ARG_STATUS_RNM").ToString
                    dtrRow("ARG_STATUS_DSPORDER") = dtrDefaultRow("DSPORDER")
                End If
                '保管場所ソート用追加
                dtrDefaultRow = Me.getKeepLctRow(pFrm, dtrRow("LENDITEM_CD").ToString, dtrRow("KEEPLCT_CD").ToString)
                ' Only the keep location's full name and order are copied; its short name
                ' KEEPLCT_RNM is not written to the detail row.
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("KEEPLCT_NM") = dtrDefaultRow("KEEPLCT_NM").ToString
                    dtrRow("KEEPLCT_DSPORDER") = dtrDefaultRow("DSPORDER")
                End If
                '貸出目的ソート用追加
                dtrDefaultRow = Me.getLendAimRow(pFrm, dtrRow("LENDAIM_CD").ToString)
                ' On the lend tabs LENDAIM_CD was just overwritten from the form, so every row
                ' there resolves to the same aim name and order.
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("LENDAIM_NM") = dtrDefaultRow("LENDAIM_NM").ToString
                    dtrRow("LENDAIM_RNM") = dtrDefaultRow("LENDAIM_RNM").ToString
                    dtrRow("LENDAIM_DSPORDER") = dtrDefaultRow("DSPORDER")
                End If
                '退院経路ソート用追加
                dtrDefaultRow = Me.getOutHspCnlRow(pFrm, dtrRow("OUT_HSP_CNL_CD").ToString)
                ' The route and outcome codes looked up here are those left by the history step
                ' above, which may have replaced them or set them to DBNull. A DBNull code is
                ' passed on as empty text.
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("OUT_HSP_CNL_DSPORDER") = dtrDefaultRow("DSPORDER")
                    dtrRow("OUT_HSP_CNL_NM") = dtrDefaultRow("OUT_HSP_CNL_NM").ToString
                    dtrRow("OUT_HSP_CNL_RNM") = dtrDefaultRow("OUT_HSP_CNL_RNM").ToString
                End If
                '退院転帰ソート用追加
                dtrDefaultRow = Me.getOutHspOutComeRow(pFrm, dtrRow("OUT_HSP_OUTCOME_CD").ToString)
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("OUT_HSP_OUTCOME_DSPORDER") = dtrDefaultRow("DSPORDER")
                    dtrRow("OUT_HSP_OUTCOME_NM") = dtrDefaultRow("OUT_HSP_OUTCOME_NM").ToString
                    dtrRow("OUT_HSP_OUTCOME_RNM") = dtrDefaultRow("OUT_HSP_OUTCOME_RNM").ToString
                End If
                '入院経路ソート用追加
                dtrDefaultRow = Me.getHspCnlRow(pFrm, dtrRow("HSP_CNL_CD").ToString)
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("HSP_CNL_DSPORDER") = dtrDefaultRow("DSPORDER")
                    dtrRow("HSP_CNL_NM") = dtrDefaultRow("HSP_CNL_NM").ToString
                    dtrRow("HSP_CNL_RNM") = dtrDefaultRow("HSP_CNL_RNM").ToString
                End If
                '病棟ソート用追加
                dtrDefaultRow = Me.getWardRow(pFrm, dtrRow("WARD_CD").ToString)
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("WARD_DSPORDER") = dtrDefaultRow("DSPORDER")
                    dtrRow("WARD_NM") = dtrDefaultRow("WARD_NM").ToString
                    dtrRow("WARD_RNM") = dtrDefaultRow("WARD_RNM").ToString
                End If
                '主治医ソート用追加
                dtrDefaultRow = Me.getStaffRow(pFrm, dtrRow("DOCTOR_CD").ToString)
                ' The attending doctor is resolved through the same staff master as every other
                ' person here, giving both the name and the sort order.
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("DOCTOR_NM") = dtrDefaultRow("STAFF_NM").ToString
                    dtrRow("DOCTOR_DSPORDER") = dtrDefaultRow("DSPORDER")
                End If
                ' Recipient and maker are resolved only on the receipt tabs, where the
                ' stored-values step above may have filled their codes.
                If pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg002ZALVANO010F010.Name OrElse
                    pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg260ZALVANO010F010.Name Then
                    '受領者ソート用追加
                    dtrDefaultRow = Me.getStaffRow(pFrm, dtrRow("RECIPIENT_CD").ToString)
                    If dtrDefaultRow IsNot Nothing Then
                        dtrRow("RECIPIENT_NM") = dtrDefaultRow("STAFF_NM").ToString
                        dtrRow("RECIPIENT_DSPORDER") = dtrDefaultRow("DSPORDER")
                    End If
                    'メーカーソート用追加
                    dtrDefaultRow = Me.getStaffRow(pFrm, dtrRow("MAKER_CD").ToString)
                    ' The maker name is taken from the staff master by MAKER_CD. It is assigned as
                    ' the raw column value, not as text, so a DBNull STAFF_NM stays DBNull.
                    If dtrDefaultRow IsNot Nothing Then
                        dtrRow("MAKER_NM") = dtrDefaultRow("STAFF_NM")
                        dtrRow("MAKER_DSPORDER") = dtrDefaultRow("DSPORDER")
                    End If
                End If

                ' Borrower, lend clerk and both divisions are resolved on the lend, lend-update
                ' and return tabs. The borrower gets only a sort order, and its name is left as
                ' the row already holds it. The taker division's order goes into TAKER_DSPORDER.
                If pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg127ZALVANO010F010.Name OrElse
                    pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg381ZALVANO010F010.Name OrElse
                    pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg214ZALVANO010F010.Name Then
                    '借受者ソート用追加
                    dtrDefaultRow = Me.getStaffRow(pFrm, dtrRow("BORROWER_CD").ToString)
                    If dtrDefaultRow IsNot Nothing Then
                        dtrRow("BORROWER_DSPORDER") = dtrDefaultRow("DSPORDER")
                    End If
                    '貸出者ソート用追加
                    dtrDefaultRow = Me.getStaffRow(pFrm, dtrRow("LENDCLERK_CD").ToString)
                    If dtrDefaultRow IsNot Nothing Then
                        dtrRow("LENDCLERK_NM") = dtrDefaultRow("STAFF_NM").ToString
                        dtrRow("LENDCLERK_DSPORDER") = dtrDefaultRow("DSPORDER")
                    End If
                    '借受者部門ソート用追加
                    dtrDefaultRow = Me.getStaffDivRow(pFrm, dtrRow("BORROWER_DIV").ToString)
                    If dtrDefaultRow IsNot Nothing Then
                        dtrRow("BORROWERDIV_NM") = dtrDefaultRow("STAFFDIV_NM").ToString
                        dtrRow("BORROWERDIV_RNM") = dtrDefaultRow("STAFFDIV_RNM").ToString
                        dtrRow("BORROWERDIV_DSPORDER") = dtrDefaultRow("DSPORDER")
                    End If
                    '持出者部門ソート用追加
                    dtrDefaultRow = Me.getStaffDivRow(pFrm, dtrRow("TAKER_DIV").ToString)
                    If dtrDefaultRow IsNot Nothing Then
                        dtrRow("TAKERDIV_NM") = dtrDefaultRow("STAFFDIV_NM").ToString
                        dtrRow("TAKER_DSPORDER") = dtrDefaultRow("DSPORDER")
                    End If

                    ' Summary history is added only on the lend and lend-update tabs, not on the
                    ' return tab. It also requires environment value ENV_00200 to equal
                    ' Enum_UseDiv.USE.
                    If pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg127ZALVANO010F010.Name OrElse
                        pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg381ZALVANO010F010.Name Then
                        '貸出担当者部門ソート用追加 '2017/11/22（貸出のみ）

                        If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00200) = Enum_UseDiv.USE Then
                            'サマリ歴ソートデータに設定
                            Dim _tblSummary As DataTable
                            ' Up to five summary-history rows, ordered by department number, fill
                            ' the _1 to _5 summary columns. The counter rises before the test, so
                            ' the sixth row ends the loop. With fewer rows, the higher-numbered
                            ' columns stay DBNull; for example, three history rows fill _1, _2 and
                            ' _3 only.
                            _tblSummary = getSummaryInfo(pFrm, dtrRow("PATIENT_NO").ToString, CInt(dtrRow("HSP_HISTORY_NO").ToString))
                            Dim i As Integer = 0
                            If _tblSummary IsNot Nothing Then
                                For Each dtrSummary As DataRow In _tblSummary.Rows
                                    i = i + 1
                                    If i > 5 Then
                                        Exit For
                                    End If
                                    ' String.Format turns each constant into the indexed column
                                    ' name; for example, i = 2 gives SUMMARY_MNGSTATUS_CD_2.
                                    ' AddColumns creates indexes 1 to 5 only, so a sixth index
                                    ' would name a column that does not exist.
                                    dtrRow(String.Format(C_SUMMARY_MNGSTATUS_CD, i)) = dtrSummary("SUMMARY_MNGSTATUS_CD").ToString
                                    dtrRow(String.Format(C_SUMMARY_MNGSTATUS1_RNM, i)) = dtrSummary("SUMMARY_MNGSTATUS1_RNM").ToString
                                    dtrRow(String.Format(C_SUMMARY_MAKER_CD, i)) = dtrSummary("SUMMARY_MAKER_CD").ToString
                                    dtrRow(String.Format(C_SUMMARY_MAKER_NM, i)) = dtrSummary("SUMMARY_MAKER_NM").ToString
                                Next
                            End If
                        End If
                    End If
                End If

                '性別
                dtrDefaultRow = Me.getGenderRow(pFrm, dtrRow("GENDER_CD").ToString)
                ' An unknown or empty gender code leaves GENDER_NM DBNull, because the column is
                ' new and was not in the grid copy.
                If dtrDefaultRow IsNot Nothing Then
                    dtrRow("GENDER_NM") = dtrDefaultRow("GENDER_NM").ToString
                End If

                ' When names may not be shown, both patient name columns are replaced with fixed
                ' placeholder text, not left empty.
                If Not bDisplayName Then
                    dtrRow("PATIENT_NM") = "＊＊　＊＊＊"
                    dtrRow("PATIENT_KNM") = "** ***"
                End If

                ' With pNonPutFlg False, the filter above kept only rows whose UPDATED was "1", so
                ' every returned row ends with 0 here. With pNonPutFlg True, each row is flipped
                ' from its own value.
                If dtrRow("UPDATED").ToString = CStr(Enum_Display.Display) Then
                    dtrRow("UPDATED") = Enum_Display.NoneDisplay
                Else
                    dtrRow("UPDATED") = Enum_Display.Display
                End If
            Next
            ' AcceptChanges commits every edit made above, so the table handed back holds rows in
            ' the Unchanged state with no pending changes.
            dt.AcceptChanges()

            Return dt
        Catch ex As Exception
            Throw
        Finally
            cliCom = Nothing
            cliLORRIRIA_LENDITM = Nothing
            cliMTM_LENDITEM_MNGSTATUS = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Excel用印刷設定情報の取得
    ''' </summary>
    ''' <param name="pFrm">フォームクラス</param>
    ''' <returns>Excel用印刷設定マスタ情報</returns>
    ''' <remarks></remarks>
    Public Function GetPrintSettingExcel(ByVal pFrm As ZALVANO010F010, ByVal pPrtId As String, ByRef pFilePath As String, Optional ByVal pChkAddShtNm As String = Nothing) As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec
        pFrm.log(clsSysMst.logLevel.DBG, "GetPrintSettingExcel", "Excel用印刷設定情報の取得 Start")

        Dim cliXTM_PRINTSETTING_EXCEL As BRIVIVEL.clsXTM_PRINTSETTING_EXCEL
        Dim cliExcelFunc As BRIVIVEL.clsExcelFunc
        Dim udtXTM_PRINTSETTING_EXCEL_OneRec As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec = Nothing

        Try
            cliCom = New BRIVIVEL.clsCom
            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS

            cliXTM_PRINTSETTING_EXCEL = New BRIVIVEL.clsXTM_PRINTSETTING_EXCEL
            '(取得するSQLが同一[WHERE]のため、共通Getの1レコードGet処理を実行)
            cliExcelFunc = New BRIVIVEL.clsExcelFunc
            ' pFilePath is passed by reference to getChkExcelSettingOneRec and is then used for
            ' the sheet check, so the caller's variable holds whatever path that call leaves in
            ' it. A Nothing result means no setting was found and is returned as is.
            udtXTM_PRINTSETTING_EXCEL_OneRec = cliXTM_PRINTSETTING_EXCEL.getChkExcelSettingOneRec(pFrm.Name, pPrtId, pFilePath, cliExcelFunc)
            If udtXTM_PRINTSETTING_EXCEL_OneRec Is Nothing Then
                Return Nothing
            End If
            ' When pChkAddShtNm is given, the template at pFilePath must contain a sheet of that
            ' name. Otherwise message E0003 is shown and Nothing is returned.
            If Not String.IsNullOrEmpty(pChkAddShtNm) AndAlso Not cliExcelFunc.chkSheetFind(pFilePath, pChkAddShtNm) Then
                clsSysMst.showMsgEx("E0003", "雛型ファイルが正しくない", "出力", Nothing)
                Return Nothing
            End If
            ' A copy count that is not numeric or not positive becomes 1, so the print loops in
            ' exePutExcel run at least once. Example: 0 or -2 becomes 1, while 3 stays 3.
            If Not (IsNumeric(udtXTM_PRINTSETTING_EXCEL_OneRec.NUMBERPRINTED) AndAlso udtXTM_PRINTSETTING_EXCEL_OneRec.NUMBERPRINTED > 0) Then
                udtXTM_PRINTSETTING_EXCEL_OneRec.NUMBERPRINTED = 1
            End If

        Catch ex As Exception
            Throw
        Finally
            cliXTM_PRINTSETTING_EXCEL = Nothing
            cliExcelFunc = Nothing
            cliCom = Nothing
            cliLORRIRIA_LENDITM = Nothing
            cliMTM_LENDITEM_MNGSTATUS = Nothing

        End Try
        ' The early Nothing returns above leave before the copy count is checked, so only a record
        ' that passed both checks reaches this line.
        Return udtXTM_PRINTSETTING_EXCEL_OneRec
    End Function

    ''' <summary>
    ''' Excel出力（帳票テンプレートエクセル雛型を使用）
    ''' </summary>
    ''' <param name="pFrm">対象フォーム</param>
    ''' <param name="pPrintFlg">印刷実施するかしないか</param>
    ''' <param name="pPrtSetting">Excel出力設定ワーク</param>
    ''' <param name="pFilePath">帳票テンプレートエクセル雛型－出力時ファイルパス</param>
    ''' <param name="pDtData">出力データセット</param>
    ''' <param name="pDataColInfo">出力対象データセットの列名とフォーマットタイプの配列構造体</param>
    ''' <param name="pPrmShtInfo">出力するパラメータシートのパラメータ配列構造体</param>
    ''' <param name="pRunMacro">実行マクロ名（空白可）</param>
    ''' <param name="pRunMacroMode">実行モード</param>
    ''' <param name="pPutStartCol">データ出力（セット）開始する列番号（初期値：1）</param>
    ''' <param name="pPutStartRow">データ出力（セット）開始する行番号（初期値：2）</param>
    ''' <returns>処理結果（True：成功、False：失敗）</returns>
    ''' <remarks></remarks>
    Public Function exePutExcel(ByVal pFrm As ZALVANO010F010, _
                                ByVal pPrintFlg As Boolean, _
                                ByVal pPrtSetting As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec, _
                                ByVal pFilePath As String, _
                                ByVal pDtData As DataTable, _
                                ByVal pDataColInfo() As ExcelDataColInfo, _
                                ByVal pPrmShtInfo() As ExcelPrmInfo, _
                                ByVal pRunMacro As String, _
                                ByVal pRunMacroMode As Enum_RunMacroMode, _
                                Optional ByVal pPutStartCol As Integer = 1, _
                                Optional ByVal pPutStartRow As Integer = 2) As Boolean
        pFrm.log(clsSysMst.logLevel.DBG, "exePutExcel", "Excel出力 Start")

        Dim cliExcelFunc As BRIVIVEL.clsExcelFunc
        Dim strMacroPrm() As String
        Dim intColOffset As Integer
        ' posStart is the A1 origin from which getCellStyle measures each parameter cell's column
        ' and row.
        Dim posStart As New BRIVIVEL.clsExcel.PosInfo(1, 1)
        Dim strCell As String = Nothing
        intColOffset = 1
        strMacroPrm = Nothing
        Dim strData(,) As String
        Dim intRow As Integer
        Dim intMaxCol As Integer
        Dim intMaxRow As Integer
        Dim dtrRow As DataRow
        Dim intCol As Integer

        Try
            cliCom = New BRIVIVEL.clsCom
            cliLORRIRIA_LENDITM = New BRIVIVEL.clsLORRIRIA_LENDITM
            cliMTM_LENDITEM_MNGSTATUS = New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS
            cliExcelFunc = New BRIVIVEL.clsExcelFunc

            ' Example: 3 data rows and 4 column definitions with the default start column 1 and
            ' start row 2 give intMaxRow 2 and intMaxCol 4. They also give a 3 by 4 string array
            ' and a target area from column 1, row 2 to column 4, row 4.
            intMaxRow = pDtData.Rows.Count - 1
            intMaxCol = pDataColInfo.Length - 1 + pPutStartCol
            ReDim strData(intMaxRow, pDataColInfo.GetUpperBound(0))

            '// 出力データを配列に格納
            intRow = 0
            ' DBNull cells become empty strings and all other values their ToString text, so the
            ' sheet receives text only; number and date display comes from the formats set on the
            ' data sheet. Every ColNm_From must be a column of pDtData, or the row indexer throws.
            For Each dtrRow In pDtData.Rows
                For intCol = 0 To pDataColInfo.GetUpperBound(0)
                    If IsDBNull(dtrRow(pDataColInfo(intCol).ColNm_From)) Then
                        strData(intRow, intCol) = String.Empty
                    Else
                        strData(intRow, intCol) = dtrRow(pDataColInfo(intCol).ColNm_From).ToString
                    End If
                Next
                intRow = intRow + 1
            Next

            ' More than 10000 rows only shows message I0023. Output then continues with all the
            ' rows.
            If intRow > 10000L Then
                pFrm.showMsg("I0023", CStr(10000L), CStr(10001L), Nothing)
            End If

            ' The row count is passed to the macro as its single argument. Str puts a leading
            ' space before a positive number, so 25 rows are passed as " 25".
            strMacroPrm = New String() {Str(intRow)}

            ' The Excel wrappers are nested in Using blocks, so each one is disposed, innermost
            ' first, even when an exception leaves the inner Try.
            Using xlApp As New BRIVIVEL.clsExcel(pPrintFlg)
                Using xlBooks As New BRIVIVEL.clsExcelBooks(xlApp, pPrintFlg)
                    Using xlBook As New BRIVIVEL.clsExcelBook(xlBooks, pPrintFlg)
                        Try
                            Using xlSheets As New BRIVIVEL.clsExcelSheets(xlBook)
                                Using xlSheet As New BRIVIVEL.clsExcelSheet
                                    ' Sheet 1 of the new workbook serves as a work sheet. The
                                    ' template's sheets are copied after it, and it is deleted
                                    ' once filling is done, so the finished book holds only the
                                    ' copied template sheets.
                                    cliExcelFunc.initExcel(xlSheets, xlSheet)
                                    xlSheet.SetSheet(xlSheets, 1)

                                    '// 雛型ファイルのシートをコピー
                                    Using xlTmpBook As New BRIVIVEL.clsExcelBook(xlBooks, pFilePath, True)
                                        ' The template is opened in its own book wrapper, whose
                                        ' Using block disposes it once its sheets are copied. A
                                        ' copy failure marks that book with setError before the
                                        ' exception moves outward.
                                        Try
                                            Using xlTmpSheets As New BRIVIVEL.clsExcelSheets(xlTmpBook)
                                                xlTmpSheets.CopyAfterSheets(xlSheet)
                                            End Using
                                        Catch ex As Exception
                                            xlTmpBook.setError()
                                            Throw
                                        End Try
                                    End Using

                                    ' The copied template must contain sheets named パラメータ and データ,
                                    ' plus the sheet named by pPrtSetting.SHEET_NM. SetSheet by
                                    ' name selects them from the combined book.
                                    Using xlRange As New BRIVIVEL.clsExcelRange
                                        Using xlRow As New BRIVIVEL.clsExcelRow
                                            '// パラメータシート設定
                                            xlSheet.SetSheet(xlSheets, "パラメータ")
                                            ' Each parameter cell is located by its column and row
                                            ' from A1, then given its FmtType and only afterwards
                                            ' its value, so the value is entered under that
                                            ' format.
                                            For intPrm As Integer = 0 To pPrmShtInfo.GetUpperBound(0)
                                                With pPrmShtInfo(intPrm)
                                                    strCell = xlApp.getCellStyle(posStart, New BRIVIVEL.clsExcel.PosInfo(.ColIdx, .RowIdx))
                                                    xlRange.SetMultiFormat(xlSheet, strCell, .FmtType)
                                                    xlRange.SetRangeValue(xlSheet, strCell, .SetValue)
                                                End With
                                            Next

                                            '// データシート設定
                                            xlSheet.SetSheet(xlSheets, "データ")
                                            ' The whole data area is first set to the text format
                                            ' "@", and each column whose FmtType differs then gets
                                            ' its own format. The per-column position is intFmtCol
                                            ' + intColOffset, so the first definition's format
                                            ' goes to sheet column 1, the second to column 2, and
                                            ' so on.
                                            Me.SetFormat(pFrm, xlApp, xlRange, xlSheet, pPutStartCol, intMaxCol, intMaxRow, pPutStartRow, "@")
                                            For intFmtCol As Integer = 0 To pDataColInfo.GetUpperBound(0)
                                                With pDataColInfo(intFmtCol)
                                                    If Not .FmtType = "@" Then
                                                        Me.SetFormat(pFrm, xlApp, xlRange, xlSheet, intFmtCol + intColOffset, intFmtCol + intColOffset, intMaxRow, pPutStartRow, .FmtType)
                                                    End If
                                                End With
                                            Next
                                            ' The whole string array is written in one call,
                                            ' covering columns pPutStartCol to intMaxCol and rows
                                            ' pPutStartRow to intMaxRow + pPutStartRow.
                                            xlRange.SetAreaValue(xlSheet.Worksheet, pPutStartCol, pPutStartRow, intMaxCol, intMaxRow + pPutStartRow, strData)
                                        End Using
                                    End Using

                                    '// 作業用シート削除
                                    xlSheet.SetSheet(xlSheets, 1)
                                    ' The work sheet is deleted after all data is written and
                                    ' before any macro runs, so macros see only the template
                                    ' sheets.
                                    xlSheet.Delete()

                                    ' PrintMacro with printing runs the macro and prints one copy
                                    ' on each of NUMBERPRINTED passes. PrintMacro without printing
                                    ' runs the macro once and shows Excel. NotPrintMacro runs the
                                    ' macro once and then prints NUMBERPRINTED copies or shows
                                    ' Excel, depending on pPrintFlg. NoMacro has no branch, so the
                                    ' filled book is neither shown nor printed here.
                                    Select Case pRunMacroMode
                                        Case Enum_RunMacroMode.PrintMacro
                                            If pPrintFlg Then
                                                If Not String.IsNullOrEmpty(pRunMacro) Then
                                                    ' With no macro name, this mode prints nothing at
                                                    ' all. Each pass reruns the macro on the parameter
                                                    ' sheet and then prints one copy of the output
                                                    ' sheet, clearing the right footer on the first pass
                                                    ' only. Example: NUMBERPRINTED 3 runs the macro
                                                    ' three times and prints three single copies.
                                                    For intPrint As Integer = 1 To pPrtSetting.NUMBERPRINTED
                                                        xlSheet.SetSheet(xlSheets, "パラメータ")
                                                        xlSheet.SheetSelect()
                                                        xlApp.MacroRun(xlBook.getName() & CST_EXCLAMATION_MARK & xlSheet.getName() & CST_DOT & pRunMacro, strMacroPrm)
                                                        xlSheet.SetSheet(xlSheets, pPrtSetting.SHEET_NM)
                                                        xlSheet.SheetSelect()
                                                        If intPrint = 1 Then
                                                            xlSheet.setRightFooter(Nothing)
                                                        End If
                                                        xlSheet.putPrintOut(1)
                                                    Next
                                                End If
                                            Else
                                                xlSheet.SetSheet(xlSheets, "パラメータ")
                                                xlSheet.SheetSelect()
                                                If Not String.IsNullOrEmpty(pRunMacro) Then
                                                    xlApp.MacroRun(xlBook.getName() & CST_EXCLAMATION_MARK & xlSheet.getName() & CST_DOT & pRunMacro, strMacroPrm)
                                                End If
                                                xlSheet.SetSheet(xlSheets, pPrtSetting.SHEET_NM)
                                                xlSheet.SheetSelect()
                                                xlSheet.setRightFooter(Nothing)
                                                ' Instead of printing, the output sheet is selected
                                                ' with its right footer cleared, and Excel is made
                                                ' visible with the form passed to setVisible.
                                                xlApp.setVisible(True, pFrm)
                                            End If
                                        Case Enum_RunMacroMode.NotPrintMacro
                                            xlSheet.SetSheet(xlSheets, "パラメータ")
                                            xlSheet.SheetSelect()
                                            If Not String.IsNullOrEmpty(pRunMacro) Then
                                                xlApp.MacroRun(xlBook.getName() & CST_EXCLAMATION_MARK & xlSheet.getName() & CST_DOT & pRunMacro, strMacroPrm)
                                            End If
                                            xlSheet.SetSheet(xlSheets, pPrtSetting.SHEET_NM)
                                            xlSheet.SheetSelect()
                                            xlSheet.setRightFooter(Nothing)
                                            If pPrintFlg Then
                                                xlSheet.putPrintOut(pPrtSetting.NUMBERPRINTED)
                                            Else
                                                xlApp.setVisible(True, pFrm)
                                            End If
                                    End Select
                                End Using
                            End Using
                        Catch ex As Exception
                            ' Any failure inside the workbook marks the application, books and
                            ' book wrappers with setError before rethrowing. Their Using blocks
                            ' then dispose them on the way out.
                            xlApp.setError()
                            xlBooks.setError()
                            xlBook.setError()
                            Throw
                        End Try
                    End Using
                End Using
            End Using

            Return True
        Catch ex As Exception
            Throw
        Finally
            cliExcelFunc = Nothing
            strData = Nothing
            cliCom = Nothing
            cliLORRIRIA_LENDITM = Nothing
            cliMTM_LENDITEM_MNGSTATUS = Nothing
            strMacroPrm = Nothing
        End Try
    End Function

    Public Structure RptPrmInfo
        ''' <summary>パラメータ設定名(Excel雛型内の設定名)</summary>
        Public PrmNm_To As String
        ''' <summary>値を設定するDataTableのカラム名</summary>
        Public ColNm_From As String
        ''' <summary>値を設定するDataTableのカラムの型</summary>
        Public DbType As TELREMEX.clsDB.Enum_dbType
        ''' <summary>
        ''' 新しいキーのリストを作成します。
        ''' </summary>
        Public Sub New(ByVal pPrmNm_To As String, ByVal pColNm_From As String, ByVal pDbType As TELREMEX.clsDB.Enum_dbType)
            PrmNm_To = pPrmNm_To
            ColNm_From = pColNm_From
            DbType = pDbType
        End Sub
    End Structure

    Public Structure ExcelDspCdInfo
        Public Cd As String
        Public Nm As String

        ''' <summary>
        ''' 新しいキーのリストを作成します。
        ''' </summary>
        Public Sub New(ByVal pCd As String, ByVal pNm As String)
            Cd = pCd
            Nm = pNm
        End Sub
    End Structure


    ''' <summary>
    ''' Describes one parameter cell for exePutExcel. ColIdx and RowIdx give its position from cell
    ''' A1 on the parameter sheet, and FmtType is applied before SetValue is written.
    ''' </summary>
    Public Structure ExcelPrmInfo
        Public ColIdx As Integer
        Public RowIdx As Integer
        Public FmtType As String
        Public SetValue As String
        ''' <summary>
        ''' 新しいキーのリストを作成します。
        ''' </summary>
        Public Sub New(ByVal pColIdx As Integer, ByVal pRowIdx As Integer, ByVal pFmtType As String, ByVal pSetValue As String)
            ColIdx = pColIdx
            RowIdx = pRowIdx
            FmtType = pFmtType
            SetValue = pSetValue
        End Sub
    End Structure

    ''' <summary>
    ''' Describes one output column for exePutExcel. Its array index gives the sheet column,
    ''' ColNm_From names the source column in the data table, and an FmtType of "@" keeps the text
    ''' format already set on the whole area.
    ''' </summary>
    Public Structure ExcelDataColInfo
        Public ColNm_From As String
        Public FmtType As String
        ''' <summary>
        ''' 新しいキーのリストを作成します。
        ''' </summary>
        Public Sub New(ByVal pColNm_From As String, ByVal pFmtType As String)
            ColNm_From = pColNm_From
            FmtType = pFmtType
        End Sub
    End Structure

    ''' <summary>
    ''' マクロ実行モード定数
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_RunMacroMode As Integer
        ''' <summary>マクロを実行しない[使用用途：オンライン表示モード](0)</summary>
        NoMacro = 0
        ''' <summary>マクロを実行し印刷する[使用用途：印刷時(Excel/バッチ印刷)](1)</summary>
        PrintMacro = 1
        ''' <summary>マクロを実行し印刷しない[使用用途：印刷時(PDF)](2)</summary>
        NotPrintMacro = 2
    End Enum

    ''' <summary>
    ''' Excel設定関数
    ''' </summary>
    ''' <param name="pFrm"></param>
    ''' <param name="xlApp">開いているExcelファイル</param>
    ''' <param name="xlRange">開いているExcelファイルのシート全体のレンジ</param>
    ''' <param name="xlOSheet">開いているExcelファイルの必要なシート</param>
    ''' <param name="From_X">開始縦位置</param>
    ''' <param name="To_X">終了縦位置</param>
    ''' <param name="To_Y">最大件数</param>
    ''' <param name="strFormat">フォーマット</param>
    ''' <remarks></remarks>
    Private Sub SetFormat(ByRef pFrm As ZALVANO010F010, _
            ByRef xlApp As BRIVIVEL.clsExcel, _
            ByRef xlRange As BRIVIVEL.clsExcelRange, _
            ByRef xlOSheet As BRIVIVEL.clsExcelSheet, _
            ByVal From_X As Integer, _
            ByVal To_X As Integer, _
            ByVal To_Y As Integer, _
            ByVal pPutStartRow As Integer, _
            ByVal strFormat As String)
        ' Builds a rectangular cell reference measured from A1, spanning columns From_X to To_X
        ' and rows pPutStartRow to To_Y + pPutStartRow, and applies one format to it. Example:
        ' From_X 3, To_X 3, To_Y 4 and pPutStartRow 2 cover column 3, rows 2 to 6.
        pFrm.log(clsSysMst.logLevel.DBG, "SetFormat", "Excel書式設定 Start")
        Dim xlFmtCell As String

        Try
            '// フォーマット設定
            ' 全てのセルに適用
            xlFmtCell = xlApp.getMultiCellStyle(New BRIVIVEL.clsExcel.PosInfo(1, 1), New BRIVIVEL.clsExcel.PosInfo(From_X, pPutStartRow), New BRIVIVEL.clsExcel.PosInfo(To_X, To_Y + pPutStartRow))
            xlRange.SetMultiFormat(xlOSheet, xlFmtCell, strFormat)
        Catch ex As Exception
            Throw
        Finally
            xlFmtCell = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 不足分の列追加処理
    ''' </summary>
    ''' <param name="pFrm"></param>
    ''' <param name="dt"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function AddColumns(ByVal pFrm As ZALVANO010F010, ByVal dt As DataTable) As DataTable
        ' Adds the string columns first and then the integer ones to the same table it returns.
        ' DataColumnCollection.Add throws DuplicateNameException for a name already present, so
        ' neither list may share a name with the grid table or with the other list. The new
        ' columns start as DBNull in every existing row.
        pFrm.log(clsSysMst.logLevel.DBG, "AddColumns", "不足分の列追加処理")
        Dim addItem As String
        Dim addItem_Integer As String
        Try
            '追加するテーブル項目を設定する
            For Each addItem In pAddItem_String
                dt.Columns.Add(addItem, GetType(String))
            Next
            For Each addItem_Integer In pAddItem_Integer
                dt.Columns.Add(addItem_Integer, GetType(Integer))
            Next
            Return dt
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' These are text columns added to the copied grid table. The twenty SUMMARY_ names are the
    ''' five indexed groups the summary-history loop fills through the C_SUMMARY_ formats. Several
    ''' code columns listed here, such as OUT_HSP_CNL_CD, HSP_CNL_CD, ARG_STATUS_CD and MAKER_CD,
    ''' are filled by the history and stored-values steps before their names are looked up.
    ''' </summary>
    Private ReadOnly pAddItem_String As String() = New String() {
        "BORROWERDIV_NM",
        "BORROWERDIV_RNM",
        "DEPT_NM",
        "OUT_HSP_CNL_CD",
        "OUT_HSP_OUTCOME_CD",
        "GENDER_NM",
        "HSP_CNL_NM",
        "HSP_CNL_RNM",
        "LENDITEM_NM",
        "MNGSTATUS_NM",
        "KEEPLCT_NM",
        "OUT_HSP_CNL_NM",
        "OUT_HSP_CNL_RNM",
        "OUT_HSP_OUTCOME_NM",
        "OUT_HSP_OUTCOME_RNM",
        "HSP_CNL_CD",
        "WARD_NM",
        "WARD_RNM",
        "RECEIPT_DT",
        "ARG_STATUS_CD",
        "ARG_STATUS_NM",
        "ARG_STATUS_RNM",
        "RECIPIENT_CD",
        "RECIPIENT_NM",
        "MAKER_CD",
        "MAKER_NM",
        "LENDAIM_NM",
        "LCT_NM",
        "LCT_RNM",
        "LENDCLERK_NM",
        "TAKERDIV_NM",
        "BACK_DT",
        "SUMMARY_MNGSTATUS_CD_1",
        "SUMMARY_MNGSTATUS1_RNM_1",
        "SUMMARY_MAKER_CD_1",
        "SUMMARY_MAKER_NM_1",
        "SUMMARY_MNGSTATUS_CD_2",
        "SUMMARY_MNGSTATUS1_RNM_2",
        "SUMMARY_MAKER_CD_2",
        "SUMMARY_MAKER_NM_2",
        "SUMMARY_MNGSTATUS_CD_3",
        "SUMMARY_MNGSTATUS1_RNM_3",
        "SUMMARY_MAKER_CD_3",
        "SUMMARY_MAKER_NM_3",
        "SUMMARY_MNGSTATUS_CD_4",
        "SUMMARY_MNGSTATUS1_RNM_4",
        "SUMMARY_MAKER_CD_4",
        "SUMMARY_MAKER_NM_4",
        "SUMMARY_MNGSTATUS_CD_5",
        "SUMMARY_MNGSTATUS1_RNM_5",
        "SUMMARY_MAKER_CD_5",
        "SUMMARY_MAKER_NM_5"
        }

    ''' <summary>
    ''' サマリ歴列
    ''' </summary>
    ''' <remarks></remarks>
    Private Const C_SUMMARY_MNGSTATUS_CD As String = "SUMMARY_MNGSTATUS_CD_{0}"
    ''' <summary>
    ''' These are format strings for the indexed summary columns. {0} receives 1 to 5 from the loop
    ''' in GetPrintDataReturn, and each resulting name must appear in pAddItem_String.
    ''' </summary>
    Private Const C_SUMMARY_MNGSTATUS1_RNM As String = "SUMMARY_MNGSTATUS1_RNM_{0}"
    Private Const C_SUMMARY_MAKER_CD As String = "SUMMARY_MAKER_CD_{0}"
    Private Const C_SUMMARY_MAKER_NM As String = "SUMMARY_MAKER_NM_{0}"


    ''' <summary>
    ''' These are integer columns added to the copy. The *_DSPORDER fields receive master DSPORDER
    ''' values for sorting, and HSP_DAYS receives the HSP_DAYS value from the history tables.
    ''' Because the columns are Integer, any value assigned to them must convert to a whole number,
    ''' or the assignment throws.
    ''' </summary>
    Private ReadOnly pAddItem_Integer As String() = New String() {
        "DSPORDER",
        "ARG_STATUS_DSPORDER",
        "BORROWER_DSPORDER",
        "BORROWERDIV_DSPORDER",
        "DEPT_DSPORDER",
        "HSP_CNL_DSPORDER",
        "HSP_DAYS",
        "KEEPLCT_DSPORDER",
        "LCT_DSPORDER",
        "LENDAIM_DSPORDER",
        "LENDCLERK_DSPORDER",
        "MAKER_DSPORDER",
        "MNGSTATUS_DSPORDER",
        "OUT_HSP_CNL_DSPORDER",
        "OUT_HSP_OUTCOME_DSPORDER",
        "RECIPIENT_DSPORDER",
        "WARD_DSPORDER",
        "TAKER_DSPORDER"
        }

    '''' <summary>
    '''' 診療科マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getDeptAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' Reads the whole department master, unfiltered, into a new table that getDeptRow later
        ' filters by DEPT_CD. The clsDB instance sits in a Using block, so it is disposed before
        ' the table is returned.
        pFrm.log(clsSysMst.logLevel.DBG, "getDeptAll", "診療科マスタ全件取得処理")
        Dim dt As DataTable
        Try
            dt = New DataTable
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    .setSQLDa("SELECT " & _
                             " DEPT_CD, " & _
                             " DEPT_NM, " & _
                             " DEPT_RNM, " & _
                             " DSPORDER " & _
                             "FROM MTM_DEPT", False)
                    .execQueryDa(dt)
                End With
            End Using

            Return dt
        Catch ex As Exception
            Throw
        End Try

    End Function

    '''' <summary>
    '''' 貸出物管理状況マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getMngStatusAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' LENDITEM_CD is included because management statuses are defined per lend item. FIXED_CD2
        ' feeds the lend-update NOTLENDBARIANCE column, and DSPORDER feeds the status sort order.
        pFrm.log(clsSysMst.logLevel.DBG, "getMngStatusAll", "貸出物管理状況マスタ全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '// 貸出物管理状況マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    With db
                        .setSQLDa("SELECT " & _
                             " LENDITEM_CD, " & _
                             " MNGSTATUS_CD, " & _
                             " MNGSTATUS_NM, " & _
                             " MNGSTATUS1_RNM, " & _
                             " MNGSTATUS2_RNM, " & _
                             " DSPORDER, " & _
                             " FIXED_CD1, " & _
                             " FIXED_CD2 " & _
                             "FROM MTM_LENDITEM_MNGSTATUS", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try

    End Function

    '''' <summary>
    '''' 貸出物所在場所マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getLctAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' Location codes are not tied to an item, so getLctRow filters this table on LCT_CD alone.
        pFrm.log(clsSysMst.logLevel.DBG, "getLctAll", "貸出物所在場所マスタ全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '// 貸出物所在場所マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                             " LCT_CD, " & _
                             " LCT_NM, " & _
                             " LCT_RNM, " & _
                             " DSPORDER " & _
                             "FROM MTM_LENDITEM_LCT", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try

    End Function
    '''' <summary>
    '''' 貸出物整理状況マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getArgStatusAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' Arrange statuses are loaded with their LENDITEM_CD, so getArgStatusRow matches on the
        ' item and the status code together.
        pFrm.log(clsSysMst.logLevel.DBG, "getArgStatusAll", "貸出物整理状況マスタ全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '// 貸出物整理状況マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                             " LENDITEM_CD, " & _
                             " ARG_STATUS_CD, " & _
                             " ARG_STATUS_NM, " & _
                             " ARG_STATUS_RNM, " & _
                             " DSPORDER " & _
                             "FROM MTM_LENDITEM_ARG_STATUS", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try

    End Function

    '''' <summary>
    '''' 貸出物保管場所マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getKeepLctAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' Keep locations are loaded with their LENDITEM_CD, so getKeepLctRow matches on the item
        ' and the location code together.
        pFrm.log(clsSysMst.logLevel.DBG, "getKeepLctAll", "貸出物保管場所マスタ全件取得処理")

        Dim dt As DataTable

        Try
            dt = New DataTable
            '// 貸出物保管場所マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                             " LENDITEM_CD, " & _
                             " KEEPLCT_CD, " & _
                             " KEEPLCT_NM, " & _
                             " KEEPLCT_RNM, " & _
                             " DSPORDER " & _
                             "FROM MTM_LENDITEM_KEEPLCT", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 貸出目的マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getLendAimAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' Loaded whole; getLendAimRow resolves both the header's aim code and each detail row's
        ' LENDAIM_CD against it.
        pFrm.log(clsSysMst.logLevel.DBG, "getLendAimAll", "貸出目的マスタ全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '// 貸出目的マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                             " LENDAIM_CD, " & _
                             " LENDAIM_NM, " & _
                             " LENDAIM_RNM, " & _
                             " DSPORDER " & _
                             "FROM MTM_LENDAIM", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try

    End Function

    '''' <summary>
    '''' 退院経路マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getOutHspCnlAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' Loaded whole, so discharge-route codes copied from either history table can be turned
        ' into names without another query.
        pFrm.log(clsSysMst.logLevel.DBG, "getOutHspCnlAll", "退院経路マスタ全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '// 退院経路マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                             " OUT_HSP_CNL_CD, " & _
                             " OUT_HSP_CNL_NM, " & _
                             " OUT_HSP_CNL_RNM, " & _
                             " DSPORDER " & _
                             "FROM MTM_OUT_HSP_CNL", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try

    End Function

    '''' <summary>
    '''' 退院転帰マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getOutHspOutComeAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' Loaded whole, so discharge-outcome codes copied from either history table can be turned
        ' into names without another query.
        pFrm.log(clsSysMst.logLevel.DBG, "getOutHspOutComeAll", "退院転帰マスタ全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '// 退院転帰マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                             " OUT_HSP_OUTCOME_CD, " & _
                             " OUT_HSP_OUTCOME_NM, " & _
                             " OUT_HSP_OUTCOME_RNM, " & _
                             " DSPORDER " & _
                             "FROM MTM_OUT_HSP_OUTCOME", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 入院経路マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getHspCnlAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' Loaded whole. Codes from the department history arrive here as START_CNL_CD renamed to
        ' HSP_CNL_CD, so both history sources use this one master.
        pFrm.log(clsSysMst.logLevel.DBG, "getHspCnlAll", "入院経路マスタ全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '入院経路マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                             " HSP_CNL_CD, " & _
                             " HSP_CNL_NM, " & _
                             " HSP_CNL_RNM, " & _
                             " DSPORDER " & _
                             "FROM MTM_HSP_CNL", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 病棟マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getWardAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' Loaded whole; each detail row's WARD_CD is matched against it for the ward name, short
        ' name and order.
        pFrm.log(clsSysMst.logLevel.DBG, "getWardAll", "病棟マスタ全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '// 病棟マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                             " WARD_CD, " & _
                             " WARD_NM, " & _
                             " WARD_RNM, " & _
                             " DSPORDER " & _
                             "FROM MTM_WARD", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try

    End Function

    '''' <summary>
    '''' 職員マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getStaffAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' This one staff table backs every person lookup in this class: doctor, recipient, maker,
        ' borrower, lend clerk and return clerk, all matched on STAFF_CD.
        pFrm.log(clsSysMst.logLevel.DBG, "getStaffAll", "職員マスタ全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '// 職員マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                             " STAFF_CD, " & _
                             " STAFF_NM, " & _
                             " STAFF_KNM, " & _
                             " DSPORDER " & _
                             "FROM XTM_STAFF", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 職員部門マスタ全件取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getStaffDivAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' Borrower and taker divisions in both the lend header and the detail rows are matched
        ' against this table's STAFFDIV_CD.
        pFrm.log(clsSysMst.logLevel.DBG, "getStaffDivAll", "職員部門マスタ全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '// 職員部門マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                        " STAFFDIV_CD, " & _
                        " STAFFDIV_NM, " & _
                        " STAFFDIV_RNM, " & _
                        " DSPORDER " & _
                        "FROM XTM_STAFFDIV", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try

    End Function

    '''' <summary>
    '''' 性別全件取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getGenderAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' Only the code and name are loaded, since the gender lookup fills GENDER_NM and nothing
        ' else.
        pFrm.log(clsSysMst.logLevel.DBG, "getGenderAll", "性別全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '// 性別マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                             " GENDER_CD, " & _
                             " GENDER_NM " & _
                             "FROM XTM_GENDER", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 貸出物マスタ全件取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getLendItemAll(ByVal pFrm As ZALVANO010F010) As DataTable
        ' UNIT_CD decides which history table GetPrintDataReturn reads for a row, and LENDITEM_NM
        ' supplies item names to the receipt header and the detail rows. GetPrintMasterData
        ' requires this table to have at least one row.
        pFrm.log(clsSysMst.logLevel.DBG, "getLendItemAll", "貸出物マスタ全件取得処理")

        Dim dt As DataTable
        Try
            dt = New DataTable
            '// 貸出物マスタへ接続
            With pFrm
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    With db
                        .setSQLDa("SELECT " & _
                             " LENDITEM_CD, " & _
                             " LENDITEM_NM, " & _
                             " LENDITEM_RNM, " & _
                             " UNIT_CD " & _
                             "FROM MTM_LENDITEM", False)
                        .execQueryDa(dt)
                    End With
                End Using
                Return dt
            End With
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 科歴情報取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getCh(ByVal pFrm As ZALVANO010F010, ByVal strPatient_No As String, ByVal iHsp_History_No As Integer, ByVal iCh_No As Integer) As DataTable
        ' Returns the department-history row under the same column names that getHsp uses:
        ' START_CNL_CD becomes HSP_CNL_CD and the END_ columns become the discharge codes. This
        ' lets GetPrintDataReturn copy both results with identical code. CONVERT style 111 gives
        ' the date as yyyy/mm/dd text, and a NULL date comes back as an empty string.
        pFrm.log(clsSysMst.logLevel.DBG, "getCh", "科歴情報取得処理")

        Dim dt As DataTable

        Try
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    .setSQLDa("SELECT " & _
                        " CASE WHEN START_DT IS NULL  " & _
                        " THEN ''  " & _
                        " ELSE CONVERT(varchar, START_DT, 111) " & _
                        " END AS START_DT, " & _
                        " START_CNL_CD AS HSP_CNL_CD, " & _
                        " END_CNL_CD AS OUT_HSP_CNL_CD, " & _
                        " END_OUTCOME_CD AS OUT_HSP_OUTCOME_CD, " & _
                        " HSP_DAYS " & _
                        "FROM LORRIRIA_CH " & _
                        "WHERE PATIENT_NO = @PATIENT_NO " & _
                        "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                        "  AND CH_NO = @CH_NO", False)
                    ' All three keys are bound as NVarChar, with the two numbers sent as their
                    ' decimal text.
                    .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@PATIENT_NO", strPatient_No)
                    .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                    .setParamDa("@CH_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@CH_NO", iCh_No.ToString)
                    .execQueryDa(dt)
                End With
            End Using
            Return dt
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 入退院歴情報取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getHsp(ByVal pFrm As ZALVANO010F010, ByVal strPatient_No As String, ByVal iHsp_History_No As Integer) As DataTable
        ' Reads the admission record for one patient and admission number. It returns HSP_DT as
        ' START_DT in yyyy/mm/dd text, or as empty text when NULL, together with the route,
        ' outcome and day-count columns.
        pFrm.log(clsSysMst.logLevel.DBG, "getHsp", "入退院歴情報取得処理")

        Dim dt As DataTable

        Try
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    .setSQLDa("SELECT " & _
                        " CASE WHEN HSP_DT IS NULL  " & _
                        " THEN ''  " & _
                        " ELSE CONVERT(varchar, HSP_DT, 111) " & _
                        " END AS START_DT, " & _
                        " HSP_CNL_CD, " & _
                        " OUT_HSP_CNL_CD, " & _
                        " OUT_HSP_OUTCOME_CD, " & _
                        " HSP_DAYS " & _
                        "FROM LORRIRIA_HSP " & _
                        "WHERE PATIENT_NO = @PATIENT_NO " & _
                        "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                    .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@PATIENT_NO", strPatient_No)
                    .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                    .execQueryDa(dt)
                End With
            End Using
            Return dt
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 診療科マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strDept_Cd"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getDeptRow(ByVal pFrm As ZALVANO010F010, ByVal strDept_Cd As String) As DataRow
        ' The code goes through cliCom.getDtItmValue before being placed between quotes in the
        ' filter expression. When codes repeat, the first row Select returns is used.
        pFrm.log(clsSysMst.logLevel.DBG, "getDeptRow", "診療科マスタ１レコード取得")

        Dim dtrRow() As DataRow
        Try
            '// 値取得
            dtrRow = Me.pdtDeptAll.Select("DEPT_CD = '" & cliCom.getDtItmValue(strDept_Cd) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 貸出物管理状況マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strLendItem_Cd"></param>
    '''' <param name="strMngStatus_Cd"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getMngStatusRow(ByVal pFrm As ZALVANO010F010, ByVal strLendItem_Cd As String, ByVal strMngStatus_Cd As String) As DataRow
        ' Matches on LENDITEM_CD and MNGSTATUS_CD together, so a status code under a different
        ' item returns nothing. Example: item A with status 1 finds only the row whose pair is
        ' exactly (A, 1), not (B, 1).
        pFrm.log(clsSysMst.logLevel.DBG, "getMngStatusRow", "貸出物管理状況マスタ１レコード取得")

        Dim dtrRow() As DataRow

        Try
            '// 値取得
            dtrRow = Me.pdtMngStatusAll.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(strLendItem_Cd) & "' AND " & _
                                                "MNGSTATUS_CD = '" & cliCom.getDtItmValue(strMngStatus_Cd) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 貸出物所在場所マスタ取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strLct_Cd"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getLctRow(ByVal pFrm As ZALVANO010F010, ByVal strLct_Cd As String) As DataRow
        ' Matches on LCT_CD only, because locations are not split by item.
        pFrm.log(clsSysMst.logLevel.DBG, "getLctRow", "貸出物所在場所マスタ１レコード取得")

        Dim dtrRow() As DataRow
        Try
            '// 値取得
            dtrRow = Me.pdtLctAll.Select("LCT_CD = '" & cliCom.getDtItmValue(strLct_Cd) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If
            Return Nothing

        Catch ex As Exception
            Throw
        End Try
    End Function
    '''' <summary>
    '''' 貸出物整理状況マスタ１レコード取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strLendItem_Cd"></param>
    '''' <param name="strArgStatus_Cd"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getArgStatusRow(ByVal pFrm As ZALVANO010F010, ByVal strLendItem_Cd As String, ByVal strArgStatus_Cd As String) As DataRow
        ' Matches on LENDITEM_CD and ARG_STATUS_CD together, so the same arrange-status code under
        ' another item is not found.
        pFrm.log(clsSysMst.logLevel.DBG, "getArgStatusRow", "貸出物整理状況マスタ１レコード取得")

        Dim dtrRow() As DataRow

        Try
            dtrRow = Me.pdtArgStatusAll.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(strLendItem_Cd) & "' AND " & _
                                          "ARG_STATUS_CD = '" & cliCom.getDtItmValue(strArgStatus_Cd) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 貸出物保管場所マスタ１レコード取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strLendItem_Cd"></param>
    '''' <param name="strKeepLct_Cd"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getKeepLctRow(ByVal pFrm As ZALVANO010F010, ByVal strLendItem_Cd As String, ByVal strKeepLct_Cd As String) As DataRow
        ' Matches on LENDITEM_CD and KEEPLCT_CD together. The header methods pass each slot's own
        ' item code, and the detail rows pass the row's LENDITEM_CD.
        pFrm.log(clsSysMst.logLevel.DBG, "getKeepLctRow", "貸出物保管場所マスタ１レコード取得")

        Dim dtrRow() As DataRow
        Try
            dtrRow = Me.pdtKeepLctAll.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(strLendItem_Cd) & "' AND " & _
                                                  "KEEPLCT_CD = '" & cliCom.getDtItmValue(strKeepLct_Cd) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If

            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 貸出目的マスタ１レコード取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strLendAim_Cd"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getLendAimRow(ByVal pFrm As ZALVANO010F010, ByVal strLendAim_Cd As String) As DataRow
        ' Matches on LENDAIM_CD only and returns the first row found, or Nothing.
        pFrm.log(clsSysMst.logLevel.DBG, "getLendAimRow", "貸出目的マスタ１レコード取得")

        Dim dtrRow() As DataRow
        Try
            '// 値取得
            dtrRow = Me.pdtLendAimAll.Select("LENDAIM_CD = '" & cliCom.getDtItmValue(strLendAim_Cd) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 退院経路マスタ１レコード取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strOutHspCnl"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getOutHspCnlRow(ByVal pFrm As ZALVANO010F010, ByVal strOutHspCnl As String) As DataRow
        ' Matches on OUT_HSP_CNL_CD only. A code that the history step set to DBNull arrives here
        ' as empty text.
        pFrm.log(clsSysMst.logLevel.DBG, "getOutHspCnlRow", "退院経路マスタ１レコード取得")

        Dim dtrRow() As DataRow
        Try
            dtrRow = Me.pdtOutHspCnlAll.Select("OUT_HSP_CNL_CD = '" & cliCom.getDtItmValue(strOutHspCnl) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If

            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 退院転帰マスタ１レコード取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strOutHspOutCome"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getOutHspOutComeRow(ByVal pFrm As ZALVANO010F010, ByVal strOutHspOutCome As String) As DataRow
        ' Matches on OUT_HSP_OUTCOME_CD only. A code that the history step set to DBNull arrives
        ' here as empty text.
        pFrm.log(clsSysMst.logLevel.DBG, "getOutHspOutComeRow", "退院転帰マスタ１レコード取得")

        Dim dtrRow() As DataRow
        Try
            dtrRow = Me.pdtOutHspOutComeAll.Select("OUT_HSP_OUTCOME_CD = '" & cliCom.getDtItmValue(strOutHspOutCome) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If

            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 入院経路マスタ１レコード取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strHspCnl"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getHspCnlRow(ByVal pFrm As ZALVANO010F010, ByVal strHspCnl As String) As DataRow
        ' Matches on HSP_CNL_CD only, whichever history table supplied the code.
        pFrm.log(clsSysMst.logLevel.DBG, "getHspCnlRow", "入院経路マスタ１レコード取得")

        Dim dtrRow() As DataRow
        Try
            dtrRow = Me.pdtHspCnlAll.Select("HSP_CNL_CD = '" & cliCom.getDtItmValue(strHspCnl) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''' <summary>
    '''' 病棟マスタ１レコード取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strWard_Cd"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getWardRow(ByVal pFrm As ZALVANO010F010, ByVal strWard_Cd As String) As DataRow
        ' Matches on WARD_CD only and returns the first row found, or Nothing.
        pFrm.log(clsSysMst.logLevel.DBG, "getWardRow", "病棟マスタ１レコード取得")

        Dim dtrRow() As DataRow
        Try
            dtrRow = Me.pdtWardAll.Select("WARD_CD = '" & cliCom.getDtItmValue(strWard_Cd) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try

    End Function

    '''' <summary>
    '''' 職員１レコード取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strStaff_Cd"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getStaffRow(ByVal pFrm As ZALVANO010F010, ByVal strStaff_Cd As String) As DataRow
        ' Every person lookup in this class comes through here, matching STAFF_CD and returning
        ' the first row, or Nothing.
        pFrm.log(clsSysMst.logLevel.DBG, "getStaffRow", "職員１レコード取得")

        Dim dtrRow() As DataRow
        Try
            dtrRow = Me.pdtStaffAll.Select("STAFF_CD = '" & cliCom.getDtItmValue(strStaff_Cd) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try

    End Function
    '''' <summary>
    '''' 職員部門１レコード取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strStaffDiv_Cd"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getStaffDivRow(ByVal pFrm As ZALVANO010F010, ByVal strStaffDiv_Cd As String) As DataRow
        ' Matches on STAFFDIV_CD only; borrower and taker divisions both use it.
        pFrm.log(clsSysMst.logLevel.DBG, "getStaffDivRow", "職員部門１レコード取得")

        Dim dtrRow() As DataRow
        Try
            dtrRow = Me.pdtStaffDivAll.Select("STAFFDIV_CD = '" & cliCom.getDtItmValue(strStaffDiv_Cd) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try

    End Function
    '''' <summary>
    '''' 性別１レコード取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strGender_Cd"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getGenderRow(ByVal pFrm As ZALVANO010F010, ByVal strGender_Cd As String) As DataRow
        ' Matches on GENDER_CD only and returns the first row found, or Nothing.
        pFrm.log(clsSysMst.logLevel.DBG, "getGenderRow", "性別１レコード取得")

        Dim dtrRow() As DataRow
        Try
            dtrRow = Me.pdtGenderAll.Select("GENDER_CD = '" & cliCom.getDtItmValue(strGender_Cd) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try

    End Function

    '''' <summary>
    '''' 貸出物マスタ１レコード取得処理
    '''' </summary>
    '''' <param name="pFrm"></param>
    '''' <param name="strLendItem_Cd"></param>
    '''' <returns></returns>
    '''' <remarks></remarks>
    Private Function getLendItemRow(ByVal pFrm As ZALVANO010F010, ByVal strLendItem_Cd As String) As DataRow
        ' Matches on LENDITEM_CD only. The header methods call it with enum members converted to
        ' text, and the detail loop calls it with the row's own code.
        pFrm.log(clsSysMst.logLevel.DBG, "getLendItemRow", "貸出物マスタ１レコード取得")

        Dim dtrRow() As DataRow
        Try
            '// 値取得
            dtrRow = Me.pdtLendItemAll.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(strLendItem_Cd) & "'")
            If dtrRow IsNot Nothing AndAlso dtrRow.Length > 0 Then
                Return dtrRow(0)
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    '2014/04/30 (法律対応) Add Start -----
    ''' <summary>
    ''' 部署名取得処理
    ''' </summary>
    ''' <param name="pFrm">対象画面</param>
    ''' <remarks></remarks>
    Public Function GetDpmNm(ByVal pFrm As ZALVANO010F010) As String
        ' Returns Nothing unless environment value ENV_00136 equals CST_DSP_DPM_NM. In that case
        ' it reads DPM_NM from the single record that getHspName_OneRec_DataClass returns.
        pFrm.log(clsSysMst.logLevel.DBG, "GetDpmNm", "部署名取得 Start")

        Dim cliXTM_HSPNAME As BRIVIVEL.clsXTM_HSPNAME
        Dim strDpmNm As String = Nothing

        Try
            '2014/04/28 (法律対応) Add Start -----
            Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00136)
                Case CST_DSP_DPM_NM
                    cliXTM_HSPNAME = New BRIVIVEL.clsXTM_HSPNAME
                    strDpmNm = cliXTM_HSPNAME.getHspName_OneRec_DataClass().DPM_NM
                Case Else
            End Select
            '2014/04/28 (法律対応) Add End   -----

        Catch ex As Exception
            Throw
        Finally
            cliXTM_HSPNAME = Nothing
        End Try

        Return strDpmNm
    End Function
    '2014/04/30 (法律対応) Add End   -----

    ''' <summary>
    ''' ワークテーブル削除処理
    ''' </summary>
    ''' <param name="pFrm">対象画面</param>
    ''' <remarks></remarks>
    Public Sub DelWorkTbl(ByVal pFrm As ZALVANO010F010)
        ' Inside one transaction, deletes this host's header work rows for the three R-suffixed
        ' report IDs, then this host's rows in each list work table. On any failure it rolls back
        ' only if statTran reports an open transaction, then rethrows, so either every delete is
        ' committed or none is.
        pFrm.log(clsSysMst.logLevel.DBG, "DelWorkTbl", "ワークテーブル削除 Start")

        Try
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                With cliDB
                    Dim i As Integer
                    Try
                        .ctlTran(clsDB.Enum_TranMode.Begin, False)

                        .setSQL("DELETE FROM XTW_HEADER_WORK " & _
                            "WHERE HOST_NM = @HOST_NM " & _
                            "  AND (PRT_ID = @PRT_ID_1 " & _
                            "   OR PRT_ID = @PRT_ID_2 " & _
                            "   OR PRT_ID = @PRT_ID_3)", False)
                        .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                        .setParam("@PRT_ID_1", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PRT_ID_1", PRT_ID_ZALVANO010R010)
                        .setParam("@PRT_ID_2", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PRT_ID_2", PRT_ID_ZALVANO010R020)
                        .setParam("@PRT_ID_3", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@PRT_ID_3", PRT_ID_ZALVANO010R030)
                        .execNonQuery(False)

                        ' Each statement in DEL_PRT_WORK_SQL is set and bound afresh with the same
                        ' @HOST_NM value. Adding a table to the clean-up means adding its DELETE
                        ' text to that array.
                        For i = 0 To DEL_PRT_WORK_SQL.Length - 1
                            .setSQL(DEL_PRT_WORK_SQL(i).ToString, False)
                            .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                            .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                            .execNonQuery(False)
                        Next i

                        .ctlTran(clsDB.Enum_TranMode.Commit, False)
                    Catch ex As Exception
                        If .statTran() Then
                            .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Throw
                    End Try
                End With
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' These DELETE statements are run by DelWorkTbl, one per list work table, each filtered only
    ''' by HOST_NM.
    ''' </summary>
    Private ReadOnly DEL_PRT_WORK_SQL As String() = New String() {"DELETE FROM MTW_RECEIPT_LIST WHERE HOST_NM = @HOST_NM" _
            , "DELETE FROM MTW_LEND_LIST WHERE HOST_NM = @HOST_NM" _
            , "DELETE FROM MTW_BACK_LIST WHERE HOST_NM = @HOST_NM"
     }
    ''' <summary>
    ''' サマリ歴を取得する
    ''' </summary>
    ''' <param name="pfrm">画面クラス</param>
    ''' <param name="strPatient_No">患者ID</param>
    ''' <param name="iHsp_History_No">入院連番</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getSummaryInfo(ByVal pfrm As ZALVANO010F010, _
                                        ByVal strPatient_No As String, _
                                        ByVal iHsp_History_No As Integer) As DataTable
        ' Returns per-department summary states for one admission, limited to CH_NO above 0 and
        ' ordered by CH_NO. The LEFT JOINs keep rows whose status or maker has no master match;
        ' those columns come back NULL and become empty text when the caller copies them. The
        ' status join is pinned to the summary item code, so statuses defined for other items are
        ' not joined.
        pfrm.log(clsSysMst.logLevel.DBG, "getSummaryInfo", "サマリ歴取得処理")

        Try
            Using _clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                With _clsDB
                    Dim dt As New DataTable
                    Dim strSQL As String
                    strSQL = " SELECT " & _
                                      "  LI.SUMMARY_MNGSTATUS_CD, " & _
                                      "  LIMS.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS1_RNM, " & _
                                      "  LI.SUMMARY_MAKER_CD, " & _
                                      "  STF.STAFF_NM AS SUMMARY_MAKER_NM " & _
                              "FROM LORRIRIA_LENDITM LI " & _
                              "LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " & _
                              " ON " & _
                              " LI.SUMMARY_MNGSTATUS_CD = LIMS.MNGSTATUS_CD " & _
                              " AND LIMS.LENDITEM_CD = @LENDITEM_CD2 " & _
                              "LEFT JOIN XTM_STAFF STF " & _
                              " ON " & _
                              " LI.SUMMARY_MAKER_CD = STF.STAFF_CD"
                    ' When ENV_00172 equals Disabled, the inner join keeps only departments whose
                    ' MAIN_DPM_FLG equals the check-on value. The same test further down binds
                    ' that parameter, so the two checks must change together.
                    If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00172) = Enum_DisableMode.Disabled Then
                        strSQL = strSQL & " INNER JOIN LORRIRIA_CH CH " & _
                                          " ON " & _
                                          " LI.PATIENT_NO = CH.PATIENT_NO " & _
                                          " AND LI.HSP_HISTORY_NO = CH.HSP_HISTORY_NO " & _
                                          " AND LI.CH_NO = CH.CH_NO " & _
                                          " AND CH.CH_NO > 0 " & _
                                          " AND CH.MAIN_DPM_FLG = @CHECKBOX_FLG_ON"
                    End If
                    strSQL = strSQL & " WHERE " & _
                              "LI.PATIENT_NO = @PATIENT_NO " & _
                              "  AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                              "  AND LI.CH_NO > 0" & _
                              " ORDER BY LI.CH_NO"

                    .setSQLDa(strSQL, False)
                    .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@PATIENT_NO", strPatient_No)
                    .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setValDa("@HSP_HISTORY_NO", iHsp_History_No.ToString)

                    .setParamDa("@LENDITEM_CD2", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@LENDITEM_CD2", Enum_Lenditem.Summary)
                    ' This repeats the environment test used to build the SQL, so @CHECKBOX_FLG_ON
                    ' is bound exactly when the inner join that names it was appended.
                    If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00172) = Enum_DisableMode.Disabled Then
                        .setParamDa("@CHECKBOX_FLG_ON", clsDB.Enum_dbType.dbInt)
                        .setValDa("@CHECKBOX_FLG_ON", Enum_CheckBox_Flg.CheckOn)
                    End If
                    .execQueryDa(dt)
                    Return dt
                End With
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 貸出情報取得処理
    ''' </summary>
    ''' <param name="pfrm">画面クラス</param>
    ''' <param name="strPatient_No">患者ID</param>
    ''' <param name="iHsp_History_No">入院連番</param>
    ''' <param name="iCh_No">科移転番号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getLendInfo(ByVal pfrm As ZALVANO010F010, _
                                  ByVal strPatient_No As String, _
                                  ByVal iHsp_History_No As Integer, _
                                  ByVal iCh_No As Integer, _
                                  ByVal strLendItem_Cd As String) As DataTable
        ' Finds lends of one item, for one admission and department, that have no BACK_DT. It
        ' returns both dates as yyyy/mm/dd text, or empty text when NULL. Unlike getCh, the
        ' numeric keys here are bound as dbInt.
        pfrm.log(clsSysMst.logLevel.DBG, "getLendInfo", "貸出情報取得処理")

        Try
            Using _clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                With _clsDB
                    Dim dt As New DataTable
                    .setSQLDa("SELECT " & _
                                  " CASE WHEN ISSUE_DT IS NULL  " & _
                                  " THEN ''  " & _
                                  " ELSE CONVERT(varchar, ISSUE_DT, 111) " & _
                                  " END AS ISSUE_DT, " & _
                                  " CASE WHEN EXPECTBACK_DT IS NULL  " & _
                                  " THEN ''  " & _
                                  " ELSE CONVERT(varchar, EXPECTBACK_DT, 111) " & _
                                  " END AS EXPECTBACK_DT " & _
                                  "FROM LORRIRIA_LEND " & _
                                  "WHERE PATIENT_NO = @PATIENT_NO " & _
                                  "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                                  "  AND CH_NO = @CH_NO " & _
                                  "  AND LENDITEM_CD = @LENDITEM_CD " & _
                                  "  AND BACK_DT IS NULL", False)
                    .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@PATIENT_NO", strPatient_No)
                    .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setValDa("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                    .setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
                    .setValDa("@CH_NO", iCh_No.ToString)
                    .setParamDa("@LENDITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@LENDITEM_CD", strLendItem_Cd)
                    .execQueryDa(dt)
                    Return dt
                End With
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 貸出物情報取得処理
    ''' </summary>
    ''' <param name="pfrm">画面クラス</param>
    ''' <param name="strPatient_No">患者ID</param>
    ''' <param name="iHsp_History_No">入院連番</param>
    ''' <param name="iCh_No">科移転番号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getLendItmInfo(ByVal pfrm As ZALVANO010F010, _
                                  ByVal strPatient_No As String, _
                                  ByVal iHsp_History_No As Integer, _
                                  ByVal iCh_No As Integer, _
                                  ByVal strLendItem_Cd As String) As DataTable
        ' Reads one department's stored values for a single item from LORRIRIA_LENDITM, always
        ' under the same column names. GetPrintDataReturn copies RECEIPT_DT, CNT, MNGSTATUS_CD,
        ' KEEPLCT_CD, ARG_STATUS_CD, RECIPIENT_CD and MAKER_CD; BARCODE and APPROVAL_DT are
        ' returned but not copied.
        pfrm.log(clsSysMst.logLevel.DBG, "getLendItmInfo", "貸出物情報取得処理")

        Try
            Using _clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                With _clsDB
                    Dim dt As New DataTable
                    ' Each item code reads its own column group of LORRIRIA_LENDITM under shared
                    ' aliases. Columns an item does not have come back as ''. Any other code
                    ' returns Nothing before a parameter is bound.
                    Select Case strLendItem_Cd
                        ' Only the medical-record item returns real recipient and arrange-status
                        ' values.
                        Case Enum_Lenditem.MedicalRecord
                            .setSQLDa("SELECT " & _
                                      " CASE WHEN RECORD_RECEIPT_DT IS NULL  " & _
                                      " THEN ''  " & _
                                      " ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " & _
                                      " END AS RECEIPT_DT, " & _
                                      " RECORD_COUNT AS CNT, " & _
                                      " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                      " RECORD_KEEPLCT_CD AS KEEPLCT_CD, " & _
                                      " RECORD_ARG_STATUS_CD AS ARG_STATUS_CD, " & _
                                      " RECORD_RECIPIENT_CD AS RECIPIENT_CD, " & _
                                      " RECORD_BARCODE AS BARCODE, " & _
                                      " '' AS MAKER_CD, " & _
                                      " '' AS APPROVAL_DT " & _
                                  "FROM LORRIRIA_LENDITM " & _
                                  "WHERE PATIENT_NO = @PATIENT_NO " & _
                                  "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                                  "  AND CH_NO = @CH_NO", False)

                        ' Only the summary item returns a maker code and an approval date, the
                        ' date formatted the same way as the receipt date.
                        Case Enum_Lenditem.Summary
                            .setSQLDa("SELECT " & _
                                      " CASE WHEN SUMMARY_RECEIPT_DT IS NULL  " & _
                                      " THEN ''  " & _
                                      " ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & _
                                      " END AS RECEIPT_DT, " & _
                                      " SUMMARY_COUNT AS CNT, " & _
                                      " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                      " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " & _
                                      " SUMMARY_BARCODE AS BARCODE, " & _
                                      " '' AS ARG_STATUS_CD, " & _
                                      " '' AS RECIPIENT_CD, " & _
                                      " SUMMARY_MAKER_CD AS MAKER_CD, " & _
                                      " CASE WHEN SUMMARY_APPROVAL_DT IS NULL  " & _
                                      " THEN ''  " & _
                                      " ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111) " & _
                                      " END AS APPROVAL_DT " & _
                                  "FROM LORRIRIA_LENDITM " & _
                                  "WHERE PATIENT_NO = @PATIENT_NO " & _
                                  "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                                  "  AND CH_NO = @CH_NO", False)
                        ' The three further items read the OTHER1, OTHER2 and OTHER3 column groups
                        ' in turn: LendItem3 reads OTHER1.
                        Case Enum_Lenditem.LendItem3
                            .setSQLDa("SELECT " & _
                                      " CASE WHEN OTHER1_RECEIPT_DT IS NULL  " & _
                                      " THEN ''  " & _
                                      " ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " & _
                                      " END AS RECEIPT_DT, " & _
                                      " OTHER1_COUNT AS CNT, " & _
                                      " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                      " OTHER1_KEEPLCT_CD AS KEEPLCT_CD, " & _
                                      " OTHER1_BARCODE AS BARCODE, " & _
                                      " '' AS ARG_STATUS_CD, " & _
                                      " '' AS RECIPIENT_CD, " & _
                                      " '' AS MAKER_CD, " & _
                                      " '' AS APPROVAL_DT " & _
                                  "FROM LORRIRIA_LENDITM " & _
                                  "WHERE PATIENT_NO = @PATIENT_NO " & _
                                  "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                                  "  AND CH_NO = @CH_NO", False)
                        Case Enum_Lenditem.LendItem4
                            .setSQLDa("SELECT " & _
                                      " CASE WHEN OTHER2_RECEIPT_DT IS NULL  " & _
                                      " THEN ''  " & _
                                      " ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " & _
                                      " END AS RECEIPT_DT, " & _
                                      " OTHER2_COUNT AS CNT, " & _
                                      " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                      " OTHER2_KEEPLCT_CD AS KEEPLCT_CD, " & _
                                      " OTHER2_BARCODE AS BARCODE, " & _
                                      " '' AS ARG_STATUS_CD, " & _
                                      " '' AS RECIPIENT_CD, " & _
                                      " '' AS MAKER_CD, " & _
                                      " '' AS APPROVAL_DT " & _
                                  "FROM LORRIRIA_LENDITM " & _
                                  "WHERE PATIENT_NO = @PATIENT_NO " & _
                                  "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                                  "  AND CH_NO = @CH_NO", False)
                        Case Enum_Lenditem.LendItem5
                            .setSQLDa("SELECT " & _
                                      " CASE WHEN OTHER3_RECEIPT_DT IS NULL  " & _
                                      " THEN ''  " & _
                                      " ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " & _
                                      " END AS RECEIPT_DT, " & _
                                      " OTHER3_COUNT AS CNT, " & _
                                      " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                      " OTHER3_KEEPLCT_CD AS KEEPLCT_CD, " & _
                                      " OTHER3_BARCODE AS BARCODE, " & _
                                      " '' AS ARG_STATUS_CD, " & _
                                      " '' AS RECIPIENT_CD, " & _
                                      " '' AS MAKER_CD, " & _
                                      " '' AS APPROVAL_DT " & _
                                  "FROM LORRIRIA_LENDITM " & _
                                  "WHERE PATIENT_NO = @PATIENT_NO " & _
                                  "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                                  "  AND CH_NO = @CH_NO", False)
                        Case Else
                            Return Nothing
                    End Select
                    ' The parameters are bound after the branch, so every SQL text above must keep
                    ' the same three parameter names.
                    .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@PATIENT_NO", strPatient_No)
                    .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setValDa("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                    .setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
                    .setValDa("@CH_NO", iCh_No.ToString)

                    .execQueryDa(dt)
                    Return dt
                End With
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
