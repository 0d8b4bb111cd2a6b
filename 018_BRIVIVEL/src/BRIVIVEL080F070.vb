' Lists the items still out on loan for one borrower, a borrower name within a division, or a
' whole division, and colours each grid row by its lend item. On load the lend item master is read
' into parLendItem before anything else, because getSQLHspCh, chkKonzai, updPatientTani and
' createCellStyles all read it. getLend builds one UNION ALL query over five item codes, retries
' it on deadlock, and returns a DataTable. updPatientTani collapses and re-sorts that table before
' it is bound to the grid. Closing the form hands control back to the owner form, which must be a
' frmBase, and releases the shared fields.
Imports TELREMEX
Imports System.Data.SqlClient

''' <summary>
''' 貸出中一覧
''' </summary>
''' <remarks></remarks>
Public Partial Class BRIVIVEL080F070
    Inherits BRIVIVEL000F010

#Region "フィールド"
    '------------------------------------------------------------
    '   CONST定義
    '------------------------------------------------------------
    Private Const C_COL_BYOREKI_NO As String = "c09001BRIVIVEL080F070"
    ''' <summary>
    ''' Grid column that the print handler reads on the first row to get the borrower name for the
    ''' report.
    ''' </summary>
    Private Const C_COL_BORROWER_NM As String = "c05001BRIVIVEL080F070"
    ''' <summary>
    ''' The load handler sets this column's header to one of the two titles below, as chosen by
    ''' chkKonzai.
    ''' </summary>
    Private Const C_COL_END_DT As String = "c11001BRIVIVEL080F070"

    ''' <summary>
    ''' Used as the end-date header when chkKonzai returns True, which covers mixed units,
    ''' non-department units, or no master data.
    ''' </summary>
    Private Const C_TITLE_OUT_HSP_DT As String = "退院(終了)日"
    ''' <summary>
    ''' Used only when chkKonzai finds that the named master items hold the department-history unit
    ''' alone.
    ''' </summary>
    Private Const C_TITLE_END_DT As String = "終了日"
    ''' <summary>
    ''' Header cells of these columns get the reverse colours on load. Each name must exist in the
    ''' grid, or the Columns lookup fails and load takes its error path.
    ''' </summary>
    Private ReadOnly C_GRID_NAME_COL() As String = {"c01001BRIVIVEL080F070", "c02001BRIVIVEL080F070", "c03001BRIVIVEL080F070",
                                                    "c04001BRIVIVEL080F070", C_COL_BORROWER_NM, "c06001BRIVIVEL080F070"}
    Private ReadOnly C_REVERSE_BACKCOLOR As Color = Color.Green            'ヘッダー背景色
    Private ReadOnly C_REVERSE_FORECOLOR As Color = Color.White              'ヘッダー文字列色

    ''' <summary>
    ''' Text colour for every item row style, in both normal and selected state. Only the background
    ''' distinguishes items.
    ''' </summary>
    Private ReadOnly CR_DEFAULTFORECOLOR As Color = SystemColors.ControlText 'データグリッドビューデフォルト色
    ''' <summary>
    ''' updPatientTani sorts by this key so rows of one patient sit next to each other, with the
    ''' lowest stay and CH_NO first, before duplicates are removed.
    ''' </summary>
    Private Const C_SORT_STRING_PATIENT As String = "PATIENT_NO, HSP_HISTORY_NO, CH_NO"
    ''' <summary>
    ''' Final row order after de-duplication, the same as the SQL ORDER BY. ISSUE_DT is the
    ''' yyyy/mm/dd string from the query, so text order matches date order, and blank dates sort
    ''' first.
    ''' </summary>
    Private Const C_SORT_STRING As String = "ISSUE_DT, LENDITEM_CD, PATIENT_NO, HSP_HISTORY_NO, CH_NO"

    ''' <summary>
    ''' getLend compares this with SqlException.Number. SQL Server raises 1205 when it picks a
    ''' statement as the deadlock victim.
    ''' </summary>
    Public C_DEADLOCK_NUMBER As Integer = 1205  'デッドロック発生時のエラー番号
    ''' <summary>
    ''' With 3, the query runs at most four times: the first attempt plus three retries. A fourth
    ''' deadlock is rethrown.
    ''' </summary>
    Public C_DEADLOCK_RETRY As Integer = 3  'デッドロック発生時の再実行回数

    '------------------------------------------------------------
    '   変数定義
    '------------------------------------------------------------
    '表示形態
    Private pstrBorrower_Cd As String               '前画面からの引渡し項目[借用者コード]
    ''' <summary>
    ''' getLend picks the filter in this order: the code when it is not empty, otherwise division
    ''' plus name when the name is not empty, otherwise the division alone.
    ''' </summary>
    Private pstrBorrower_Nm As String               '前画面からの引渡し項目[借用者氏名]
    Private pstrBorrower_Div_Cd As String           '前画面からの引渡し項目[借用者部門コード]
    '貸出物リスト
    Private pdtLend As DataTable                    '貸出物リスト
    Private cliGridStyle As clsGridStyle            'クラス : グリッドスタイル
    Private cliMTM_LendItem As clsMTM_LENDITEM      'クラス : 貸出物マスタ
    Private cliCom As clsCom                        'クラス : 共通処理
    ''' <summary>
    ''' Filled once on load from getAll. An empty or Nothing result stops the form before any query
    ''' runs.
    ''' </summary>
    Private parLendItem As ArrayList                '配列　 : 貸出物マスタレコード
    ''' <summary>
    ''' csRowIndex and csLendItemStyle are parallel lists. Entry i of csRowIndex is an item code and
    ''' entry i of csLendItemStyle is its row style. createCellStyles fills both in the same pass,
    ''' and getRowIndex relies on that alignment.
    ''' </summary>
    Private csRowIndex As ArrayList                 'コレクション : 貸出物マスタキー
    Private csLendItemStyle As ArrayList            'コレクション : 貸出物マスタスタイル
    ''' <summary>
    ''' Set during load to the header text chosen for the end-date column.
    ''' </summary>
    Public pstrEnd_Dt_Title As String

#End Region

#Region "デリゲート/イベントの定義(Delegate)"
#End Region

#Region "メソッドの定義(Method)"

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal strBorrower_Cd As String, ByVal strBorrower_Nm As String, ByVal strBorrower_Div_Cd As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        pstrBorrower_Cd = strBorrower_Cd
        ' These values are only stored here. getLend uses them for its WHERE filter, and the print
        ' handler uses them to decide whether to pass a borrower name.
        pstrBorrower_Nm = strBorrower_Nm
        pstrBorrower_Div_Cd = strBorrower_Div_Cd

    End Sub
#End Region

#Region "イベント定義"
    ''' <summary>
    ''' フォームロード時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL080F070_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load runs in a fixed order: master, then loans, then patient de-duplication, then
        ' binding, headers and row styles. Any early exit sets the owner's cancel flag and closes
        ' this form.
        log(clsSysMst.logLevel.DBG, "BRIVIVEL080F070_Load", "フォームを開く時のイベント")
        Dim strColName As String
        Try
            ' Helpers and lists are created fresh on each load, and FormClosing sets them back to
            ' Nothing.
            cliGridStyle = New clsGridStyle         'クラス : グリッドスタイル
            cliMTM_LendItem = New clsMTM_LENDITEM   'クラス : 貸出物マスタ
            cliCom = New clsCom                     'クラス : 共通処理
            csRowIndex = New ArrayList              'コレクション : 貸出物マスタキー
            csLendItemStyle = New ArrayList         'コレクション : 貸出物マスタスタイル

            '貸出物リスト
            dgv001BRIVIVEL080F070.ReadOnly = True        '読取専用
            ' Only the columns defined on the grid are shown. The other columns of the DataTable,
            ' such as LENDITEM_CD, stay reachable through DataBoundItem in getRowData.
            dgv001BRIVIVEL080F070.AutoGenerateColumns = False

            '画面の色設定
            For Each strColName In C_GRID_NAME_COL
                With dgv001BRIVIVEL080F070.Columns(strColName).HeaderCell.Style
                    .BackColor = C_REVERSE_BACKCOLOR    'ヘッダー背景色
                    .ForeColor = C_REVERSE_FORECOLOR    'ヘッダー文字列色
                End With
            Next

            cliGridStyle.setGridHeight(dgv001BRIVIVEL080F070)

            ' Must come before getLend, because getSQLHspCh looks up each item's management unit
            ' in this list to build its join.
            parLendItem = cliMTM_LendItem.getAll

            ' With no master records the SQL cannot be built. The form reports the error, flags
            ' the owner as cancelled and closes.
            If parLendItem Is Nothing OrElse parLendItem.Count <= 0 Then
                '対象データが１件もなしの場合
                showMsg("E0015", "貸出物マスタ", Nothing)
                ' The cast needs Owner to be a frmBase. Any other owner throws and lands in the
                ' Catch below.
                CType(Me.Owner, frmBase).setCancelFlg(True)
                EndProc()
                Exit Sub
            End If

            ' An empty result is handled like a missing master, with its own message, so the form
            ' never opens on an empty list.
            pdtLend = getLend()
            If pdtLend Is Nothing OrElse pdtLend.Rows.Count <= 0 Then
                '対象データが１件もなしの場合
                showMsg("E0004")
                CType(Me.Owner, frmBase).setCancelFlg(True)
                EndProc()
                Exit Sub
            End If
            ' ToTable in updPatientTani returns a new table, so pdtLend is replaced here before it
            ' is bound.
            pdtLend = updPatientTani(pdtLend)

            dgv001BRIVIVEL080F070.DataSource = pdtLend
            ' The patient-history number column takes its header from an environment setting
            ' rather than the designer.
            dgv001BRIVIVEL080F070.Columns(C_COL_BYOREKI_NO).HeaderText = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)

            ' Example: if every named master item uses the department-history unit, the header
            ' becomes the plain end title. Otherwise it becomes the discharge/end title.
            If chkKonzai() Then
                pstrEnd_Dt_Title = C_TITLE_OUT_HSP_DT
            Else
                pstrEnd_Dt_Title = C_TITLE_END_DT
            End If

            dgv001BRIVIVEL080F070.Columns(C_COL_END_DT).HeaderText = pstrEnd_Dt_Title

            'データグリッドビュースタイル設定
            setGridStyle()

        Catch ex As Exception
            ' Any exception during load is reported and then handled like a cancel, so the form
            ' does not stay open half-initialised.
            ErrorProc(ex, True)
            CType(Me.Owner, frmBase).setCancelFlg(True)
            EndProc()
        End Try
    End Sub

    ''' <summary>
    ''' フォームクロース時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL080F070_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs however the form is closed, whether by EndProc, the end button, F12 or the window
        ' itself.
        log(clsSysMst.logLevel.DBG, "BRIVIVEL080F070_FormClosing", "フォームを閉じる時のイベント")
        Try
            ' Reports a CANSEL return with this form's name to the owner. This listing never
            ' returns a selection.
            CType(Me.Owner, frmBase).backForm(False, frmBase.Enum_FormReturn.CANSEL, New DictionaryEntry(Me.Name, Nothing))
            If Not pdtLend Is Nothing Then
                ' The grid still holds this table as its DataSource while the form closes.
                pdtLend.Dispose()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The Finally block clears shared state even if backForm or Dispose throws, so a later
            ' load starts from Nothing.
            pdtLend = Nothing                           '貸出物リスト
            Me.cliGridStyle = Nothing                   'クラス : グリッドスタイル
            cliMTM_LendItem = Nothing                   'クラス : 貸出物マスタ
            cliCom = Nothing                            'クラス : 共通処理
            parLendItem = Nothing                       '配列　 : 貸出物マスタレコード
            csLendItemStyle = Nothing                   'コレクション : 貸出物マスタスタイル
            csRowIndex = Nothing                        'コレクション : 貸出物マスタキー
        End Try
    End Sub

    ''' <summary>
    ''' 印刷ボタンクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        ' Prints the rows currently in the grid in the order they are shown.
        log(clsSysMst.logLevel.DBG, "btn004BRIVIVEL000F010_Click", "印刷ボタンクリックイベント")
        Dim BRIVIVEL080R070 As BRIVIVEL080R070
        Try
            '砂時計表示
            Me.Cursor = Cursors.WaitCursor

            ' With no rows nothing is printed. The outer Finally still restores the cursor.
            If Me.dgv001BRIVIVEL080F070 Is Nothing OrElse _
               Me.dgv001BRIVIVEL080F070.Rows.Count <= 0 Then
                Exit Sub
            End If

            'A4横印刷自動生成
            BRIVIVEL080R070 = New BRIVIVEL080R070(Me)
            ' The inner Try disposes the report object even when printing throws. The outer Catch
            ' then reports the error.
            Try
                ' Stays Nothing for a division-only listing, so no borrower name is passed.
                Dim strBorrowerNm As String = Nothing
                ' A borrower name is fetched only when a code or a name was passed in, because the
                ' list is then filtered to that borrower. ToString on a DBNull cell gives an empty
                ' string.
                If Not (String.IsNullOrEmpty(pstrBorrower_Cd) AndAlso _
                        String.IsNullOrEmpty(pstrBorrower_Nm)) Then
                    '一覧が借用者別の場合
                    strBorrowerNm = dgv001BRIVIVEL080F070.Rows(0).Cells(C_COL_BORROWER_NM).Value.ToString
                End If
                BRIVIVEL080R070.Prn_Lending_List(Me.dgv001BRIVIVEL080F070, strBorrowerNm, True)
            Finally
                If Not (BRIVIVEL080R070 Is Nothing) Then
                    BRIVIVEL080R070.Dispose()
                End If
            End Try
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 終了ボタンクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        ' Does the same as F12: EndProc closes the form, and FormClosing hands control back to the
        ' owner.
        log(clsSysMst.logLevel.DBG, "btn005BRIVIVEL000F010_Click", "終了ボタンクリックイベント")
        Try
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "処理ロジック定義"

    ''' <summary>
    ''' 貸出情報抽出処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Function getLend() As DataTable
        ' Returns open loans for the borrower filter, one row per loan key, with dates as
        ' yyyy/mm/dd strings or ''. A deadlock retries the whole statement on a new connection.
        ' Any other error propagates.
        log(clsSysMst.logLevel.DBG, "getLend", "貸出情報取得処理")
        Dim blnIsRetry As Boolean
        Dim intRetry As Integer = 0                 '再実行回数
        Dim dt As DataTable
        Dim selSQL As String        'SELECT文格納用
        Try
            ' Created once outside the retry loop and cleared after a deadlock, so rows from a
            ' failed attempt are not added twice.
            dt = New DataTable
            blnIsRetry = False
            Do
                Try
                    ' A new clsDB per attempt. The Using block closes the connection before any
                    ' retry starts.
                    Using Db As New clsDB(clsSysMst.ctlConfigData, False)
                        With Db
                            ' The flag is cleared after each fragment, so each check that follows
                            ' passes and the five subqueries are always joined by UNION ALL.
                            Dim bBorrowerCd_Flg As Boolean = True

                            'SQL文生成
                            selSQL = "SELECT  L.LENDAIM_CD, " &
                                    " LA.LENDAIM_RNM, " &
                                    " CASE WHEN L.ISSUE_DT IS NULL  " &
                                         " THEN ''  " &
                                         " ELSE CONVERT(varchar, L.ISSUE_DT, 111) " &
                                         " END AS ISSUE_DT, " &
                                    " CASE WHEN L.EXPECTBACK_DT IS NULL  " &
                                         " THEN ''  " &
                                         " ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " &
                                         " END AS EXPECTBACK_DT, " &
                                    " L.BORROWER_DIV, " &
                                    " STD.STAFFDIV_RNM AS BORROWER_DIV_RNM, " &
                                    " L.BORROWER_CD, " &
                                    " L.BORROWER_NM, " &
                                    " LI.LENDITEM_CD, " &
                                    " LIM.LENDITEM_RNM, " &
                                    " LI.PATIENT_NO, " &
                                    " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " &
                                    " LI.BYOREKI_NO, " &
                                    " LI.DEPT_CD, " &
                                    " DEP.DEPT_RNM, " &
                                    " LI.START_DT, " &
                                    " LI.END_DT, " &
                                    " LI.HSP_HISTORY_NO, " &
                                    " LI.CH_NO, " &
                                    " L.LENDSERIAL_NO, " &
                                    " L.TAKER_DIV, " &
                                    " L.TAKER_CD, " &
                                    " L.TAKER_NM, " &
                                    " L.SLIP_CD, " &
                                    " LI.WARD_CD, " &
                                    " LI.DOCTOR_CD, " &
                                    " L.LCT_CD, " &
                                    " CASE WHEN L.BACK_DT IS NULL  " &
                                         " THEN ''  " &
                                         " ELSE CONVERT(varchar, L.BACK_DT, 111) " &
                                         " END AS BACK_DT, " &
                                    " CASE WHEN L.URGEDBACK_DT IS NULL  " &
                                         " THEN ''  " &
                                         " ELSE CONVERT(varchar, L.URGEDBACK_DT, 111) " &
                                         " END AS URGEDBACK_DT, " &
                                    " L.LENDCLERK_CD, " &
                                    " L.BACKCLERK_CD " &
                                   "FROM (" &
                                   "SELECT  LIS.PATIENT_NO, " &
                                         " LIS.HSP_HISTORY_NO, " &
                                         " LIS.CH_NO, " &
                                         " @LENDITEM_CD1 AS LENDITEM_CD, " &
                                         " TR.BYOREKI_NO, " &
                                         " TR.DEPT_CD, " &
                                         " TR.WARD_CD, " &
                                         " CASE WHEN TR.START_DT IS NULL  " &
                                              " THEN ''  " &
                                              " ELSE CONVERT(varchar, TR.START_DT, 111) " &
                                              " END AS START_DT, " &
                                         " CASE WHEN TR.END_DT IS NULL  " &
                                              " THEN ''  " &
                                              " ELSE CONVERT(varchar, TR.END_DT, 111) " &
                                              " END AS END_DT, " &
                                         " TR.DOCTOR_CD" &
                                   " FROM LORRIRIA_LENDITM LIS"

                            ' Each subquery reads LORRIRIA_LENDITM and gets its TR join and row
                            ' filter from getSQLHspCh. These vary by the item's unit in the
                            ' master, so the same table is filtered differently for each of the
                            ' five item codes.
                            selSQL &= getSQLHspCh(clsConst.Enum_Lenditem.MedicalRecord)
                            bBorrowerCd_Flg = False

                            If Not bBorrowerCd_Flg Then
                                selSQL = selSQL & " UNION ALL "
                            End If
                            ' All five subqueries must keep the same columns in the same order, or
                            ' UNION ALL fails. Only the item-code parameter differs between them.
                            selSQL = selSQL & "SELECT  LIS.PATIENT_NO, " &
                                         " LIS.HSP_HISTORY_NO, " &
                                         " LIS.CH_NO, " &
                                         " @LENDITEM_CD2 AS LENDITEM_CD, " &
                                         " TR.BYOREKI_NO, " &
                                         " TR.DEPT_CD, " &
                                         " TR.WARD_CD, " &
                                         " CASE WHEN TR.START_DT IS NULL  " &
                                              " THEN ''  " &
                                              " ELSE CONVERT(varchar, TR.START_DT, 111) " &
                                              " END AS START_DT, " &
                                         " CASE WHEN TR.END_DT IS NULL  " &
                                              " THEN ''  " &
                                              " ELSE CONVERT(varchar, TR.END_DT, 111) " &
                                              " END AS END_DT, " &
                                         " TR.DOCTOR_CD " &
                                   " FROM LORRIRIA_LENDITM LIS"

                            ' Summary item fragment, built by the same rules as the medical record
                            ' item above.
                            selSQL &= getSQLHspCh(clsConst.Enum_Lenditem.Summary)
                            bBorrowerCd_Flg = False

                            If Not bBorrowerCd_Flg Then
                                selSQL = selSQL & " UNION ALL "
                            End If
                            selSQL = selSQL & "SELECT  LIS.PATIENT_NO, " &
                                         " LIS.HSP_HISTORY_NO, " &
                                         " LIS.CH_NO, " &
                                         " @LENDITEM_CD3 AS LENDITEM_CD, " &
                                         " TR.BYOREKI_NO, " &
                                         " TR.DEPT_CD, " &
                                         " TR.WARD_CD, " &
                                         " CASE WHEN TR.START_DT IS NULL  " &
                                              " THEN ''  " &
                                              " ELSE CONVERT(varchar, TR.START_DT, 111) " &
                                              " END AS START_DT, " &
                                         " CASE WHEN TR.END_DT IS NULL  " &
                                              " THEN ''  " &
                                              " ELSE CONVERT(varchar, TR.END_DT, 111) " &
                                              " END AS END_DT, " &
                                         " TR.DOCTOR_CD" &
                                   " FROM LORRIRIA_LENDITM LIS"

                            ' Third item fragment. The join depends only on the unit the master
                            ' records for that item.
                            selSQL &= getSQLHspCh(clsConst.Enum_Lenditem.LendItem3)
                            bBorrowerCd_Flg = False

                            If Not bBorrowerCd_Flg Then
                                selSQL = selSQL & " UNION ALL "
                            End If
                            selSQL = selSQL & "SELECT  LIS.PATIENT_NO, " &
                                         " LIS.HSP_HISTORY_NO, " &
                                         " LIS.CH_NO, " &
                                         " @LENDITEM_CD4 AS LENDITEM_CD, " &
                                         " TR.BYOREKI_NO, " &
                                         " TR.DEPT_CD, " &
                                         " TR.WARD_CD, " &
                                         " CASE WHEN TR.START_DT IS NULL  " &
                                              " THEN ''  " &
                                              " ELSE CONVERT(varchar, TR.START_DT, 111) " &
                                              " END AS START_DT, " &
                                         " CASE WHEN TR.END_DT IS NULL  " &
                                              " THEN ''  " &
                                              " ELSE CONVERT(varchar, TR.END_DT, 111) " &
                                              " END AS END_DT, " &
                                         " TR.DOCTOR_CD" &
                                   " FROM LORRIRIA_LENDITM LIS"

                            ' Fourth item fragment, appended the same way.
                            selSQL &= getSQLHspCh(clsConst.Enum_Lenditem.LendItem4)
                            bBorrowerCd_Flg = False

                            If Not bBorrowerCd_Flg Then
                                selSQL = selSQL & " UNION ALL "
                            End If
                            selSQL = selSQL & "SELECT  LIS.PATIENT_NO, " &
                                         " LIS.HSP_HISTORY_NO, " &
                                         " LIS.CH_NO, " &
                                         " @LENDITEM_CD5 AS LENDITEM_CD, " &
                                         " TR.BYOREKI_NO, " &
                                         " TR.DEPT_CD, " &
                                         " TR.WARD_CD, " &
                                         " CASE WHEN TR.START_DT IS NULL  " &
                                              " THEN ''  " &
                                              " ELSE CONVERT(varchar, TR.START_DT, 111) " &
                                              " END AS START_DT, " &
                                         " CASE WHEN TR.END_DT IS NULL  " &
                                              " THEN ''  " &
                                              " ELSE CONVERT(varchar, TR.END_DT, 111) " &
                                              " END AS END_DT, " &
                                         " TR.DOCTOR_CD" &
                                   " FROM LORRIRIA_LENDITM LIS"

                            ' Last fragment. No UNION ALL follows, and the derived table is closed
                            ' in the next statement.
                            selSQL &= getSQLHspCh(clsConst.Enum_Lenditem.LendItem5)
                            bBorrowerCd_Flg = False

                            ' LS picks the highest LENDSERIAL_NO per patient, stay, CH_NO and
                            ' item, and L is kept only for that serial. Combined with BACK_DT IS
                            ' NULL, only keys whose latest loan is unreturned are listed. Example:
                            ' if serial 1 is returned and serial 2 is open, serial 2 is listed. If
                            ' serial 2 is returned, nothing is listed even if serial 1 is open.
                            selSQL = selSQL & " ) LI" &
                                   " INNER JOIN LORRIRIA_LEND L " &
                                     " ON  LI.PATIENT_NO = L.PATIENT_NO " &
                                     " AND LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO " &
                                     " AND LI.CH_NO = L.CH_NO " &
                                     " AND LI.LENDITEM_CD = L.LENDITEM_CD" &
                                   " INNER JOIN ( " &
                                       " SELECT  PATIENT_NO, " &
                                               " HSP_HISTORY_NO, " &
                                               " CH_NO, " &
                                               " LENDITEM_CD, " &
                                               " MAX(LENDSERIAL_NO) AS LENDSERIAL_NO " &
                                       " FROM LORRIRIA_LEND " &
                                       " GROUP BY PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDITEM_CD" &
                                   " ) LS " &
                                     " ON  L.PATIENT_NO = LS.PATIENT_NO " &
                                     " AND L.HSP_HISTORY_NO = LS.HSP_HISTORY_NO " &
                                     " AND L.CH_NO = LS.CH_NO " &
                                     " AND L.LENDITEM_CD = LS.LENDITEM_CD " &
                                     " AND L.LENDSERIAL_NO = LS.LENDSERIAL_NO" &
                                   " LEFT JOIN MTM_LENDITEM LIM " &
                                     " ON  L.LENDITEM_CD = LIM.LENDITEM_CD" &
                                   " LEFT JOIN MTM_LENDAIM LA " &
                                     " ON  L.LENDAIM_CD = LA.LENDAIM_CD" &
                                   " LEFT JOIN MTM_LENDITEM_LCT LIL " &
                                     " ON  L.LCT_CD = LIL.LCT_CD" &
                                   " LEFT JOIN XTM_STAFFDIV STD " &
                                     " ON  L.BORROWER_DIV = STD.STAFFDIV_CD" &
                                   " LEFT JOIN MTM_DEPT DEP " &
                                     " ON  LI.DEPT_CD = DEP.DEPT_CD" &
                                 " WHERE L.BACK_DT IS NULL"

                            ' The SQL branches here must match the parameter branches below
                            ' exactly, so that each placeholder in the text gets a value.
                            If Not String.IsNullOrEmpty(pstrBorrower_Cd) Then
                                selSQL = selSQL &
                                         "   AND L.BORROWER_CD = @BORROWER_CD"
                            ElseIf Not String.IsNullOrEmpty(pstrBorrower_Nm) Then
                                selSQL = selSQL &
                                         "   AND L.BORROWER_DIV = @BORROWER_DIV" &
                                         "   AND L.BORROWER_NM = @BORROWER_NM"
                            Else
                                selSQL = selSQL &
                                         "   AND L.BORROWER_DIV = @BORROWER_DIV"
                            End If

                            ' Orders by L.ISSUE_DT, the stored date column, not the converted
                            ' string alias. updPatientTani later re-sorts on the string.
                            selSQL = selSQL &
                                    " ORDER BY L.ISSUE_DT, LI.LENDITEM_CD, LI.PATIENT_NO, LI.HSP_HISTORY_NO, LI.CH_NO"

                            ' The statement text is set before any parameter is registered with
                            ' setParamDa and setValDa.
                            .setSQLDa(selSQL, False)

                            ' Only the parameters named in the chosen WHERE branch are added.
                            ' @BORROWER_DIV is absent when filtering by code.
                            If Not String.IsNullOrEmpty(pstrBorrower_Cd) Then
                                '検索条件[借用者コード]
                                .setParamDa("@BORROWER_CD", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@BORROWER_CD", pstrBorrower_Cd)
                            ElseIf Not String.IsNullOrEmpty(pstrBorrower_Nm) Then
                                '検索条件[借用者部門][借用者氏名]
                                .setParamDa("@BORROWER_DIV", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@BORROWER_DIV", pstrBorrower_Div_Cd)
                                .setParamDa("@BORROWER_NM", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@BORROWER_NM", pstrBorrower_Nm)
                            Else
                                '検索条件[借用者部門]
                                .setParamDa("@BORROWER_DIV", clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@BORROWER_DIV", pstrBorrower_Div_Cd)
                            End If

                            ' Each LENDITEM_CD parameter tags its subquery's rows with that item
                            ' code. The INNER JOIN to LORRIRIA_LEND then keeps only loans of that item.
                            .setParamDa("@LENDITEM_CD1", clsDB.Enum_dbType.dbNVarChar)
                            ' Enum values of clsConst.Enum_Lenditem are passed as the item codes.
                            ' The same members decide each subquery's unit in getSQLHspCh.
                            .setValDa("@LENDITEM_CD1", clsConst.Enum_Lenditem.MedicalRecord)
                            .setParamDa("@LENDITEM_CD2", clsDB.Enum_dbType.dbNVarChar)
                            .setValDa("@LENDITEM_CD2", clsConst.Enum_Lenditem.Summary)
                            .setParamDa("@LENDITEM_CD3", clsDB.Enum_dbType.dbNVarChar)
                            .setValDa("@LENDITEM_CD3", clsConst.Enum_Lenditem.LendItem3)
                            .setParamDa("@LENDITEM_CD4", clsDB.Enum_dbType.dbNVarChar)
                            .setValDa("@LENDITEM_CD4", clsConst.Enum_Lenditem.LendItem4)
                            .setParamDa("@LENDITEM_CD5", clsDB.Enum_dbType.dbNVarChar)
                            .setValDa("@LENDITEM_CD5", clsConst.Enum_Lenditem.LendItem5)

                            ' Fills dt. A SqlException from here reaches the Catch below, after
                            ' Using has closed the connection.
                            .execQueryDa(dt)
                        End With
                    End Using
                    ' Ends the loop after a successful fill.
                    blnIsRetry = False
                Catch exSql As SqlException

                    ' Only deadlocks are retried. Every other SqlException is rethrown at once,
                    ' and non-SQL exceptions skip this Catch entirely.
                    If exSql.Number <> C_DEADLOCK_NUMBER Then
                        'デッドロック以外のエラーの場合

                        blnIsRetry = False
                        Throw
                    ElseIf intRetry >= C_DEADLOCK_RETRY Then
                        '再実行回数を超えた場合はスロー

                        Throw
                    End If

                    ' Trace: the attempts raise intRetry to 1, 2 and 3. On the fourth deadlock
                    ' intRetry is 3, which is not below C_DEADLOCK_RETRY, so it is rethrown.
                    intRetry += 1
                    ' Removes any rows a failed fill left behind before the next attempt refills
                    ' the same table.
                    dt.Clear()
                    blnIsRetry = True
                End Try
            Loop While (blnIsRetry)

            Return dt

        Catch ex As Exception
            ' Rethrows unchanged, so the load handler's Catch sees the original exception.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 科歴、入院のSQL取得処理
    ''' </summary>
    ''' <param name="eLendItem_Cd">貸出物コード</param>
    ''' <remarks></remarks>
    Private Function getSQLHspCh(ByVal eLendItem_Cd As clsConst.Enum_Lenditem) As String
        ' Returns the join and WHERE text that follow one subquery's FROM clause, chosen by the
        ' item's unit in the master.
        log(clsSysMst.logLevel.DBG, "getSQLHspCh", "入退院情報、科歴情報を単位判定より取得")
        Dim datLendItem As datMTM_LENDITEM
        Try
            ' Stays empty for a unit that matches none of the three cases.
            getSQLHspCh = String.Empty

            ' Looks up the master record for this item code in parLendItem, which the load handler
            ' must already have filled.
            datLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, eLendItem_Cd)

            Select Case datLendItem.UNIT_CD
                ' Department-history unit: LORRIRIA_CH is matched on patient, stay and CH_NO. The
                ' WHERE tests on TR columns reject unmatched rows, because NULL > 0 is not true,
                ' so only loans with a positive stay, a positive CH_NO and an existing history row
                ' remain.
                Case clsConst.Enum_LendUnit.Each_Dept

                    '科歴の場合
                    getSQLHspCh = " LEFT JOIN (" &
                                  "  SELECT  " &
                                    "  PATIENT_NO, " &
                                    "   BYOREKI_NO, " &
                                    "   DEPT_CD, " &
                                    "   WARD_CD, " &
                                    "   START_DT, " &
                                    "   END_DT, " &
                                    "   DOCTOR_CD, " &
                                    "   HSP_HISTORY_NO, " &
                                    "   CH_NO " &
                                  " FROM LORRIRIA_CH" &
                                  " ) TR " &
                                  " ON  LIS.PATIENT_NO = TR.PATIENT_NO " &
                                  " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " &
                                  " AND LIS.CH_NO = TR.CH_NO " &
                                  "WHERE LIS.HSP_HISTORY_NO > 0  " &
                                    " AND LIS.CH_NO > 0  " &
                                    " AND TR.HSP_HISTORY_NO > 0  " &
                                    " AND TR.CH_NO > 0"

                ' The stay unit keeps only loans with CH_NO = 0. It matches LORRIRIA_HSP on patient and
                ' stay number, and uses the admission and discharge dates as the start and end.
                Case clsConst.Enum_LendUnit.Each_Hosp
                    '入院の場合 入と科歴なしor入のみ
                    getSQLHspCh = " LEFT JOIN (" &
                                  "  SELECT  " &
                                    "  PATIENT_NO, " &
                                    "   BYOREKI_NO, " &
                                    "   DEPT_CD, " &
                                    "   WARD_CD, " &
                                    "   HSP_DT AS START_DT, " &
                                    "   OUT_HSP_DT AS END_DT, " &
                                    "   DOCTOR_CD, " &
                                    "   HSP_HISTORY_NO, " &
                                    "   0 AS CH_NO " &
                                  " FROM LORRIRIA_HSP" &
                                  " ) TR " &
                                  " ON  LIS.PATIENT_NO = TR.PATIENT_NO " &
                                  " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " &
                                  "WHERE LIS.HSP_HISTORY_NO > 0  " &
                                    " AND LIS.CH_NO = 0  " &
                                    " AND TR.HSP_HISTORY_NO > 0  " &
                                    " AND TR.CH_NO = 0"

                ' The patient unit keeps loans with stay 0 and CH_NO 0. It joins every stay of
                ' that patient, so one loan gives one row per stay, with blank detail columns.
                ' updPatientTani reduces this to one row. A patient with no stay keeps one row.
                Case clsConst.Enum_LendUnit.Each_Patient
                    '患者の場合
                    getSQLHspCh = " LEFT JOIN (" &
                                  "  SELECT  " &
                                    "  PATIENT_NO, " &
                                    "   '' AS BYOREKI_NO, " &
                                    "   '' AS DEPT_CD, " &
                                    "   '' AS WARD_CD, " &
                                    "   '' AS START_DT, " &
                                    "   '' AS END_DT, " &
                                    "   '' AS DOCTOR_CD, " &
                                    "   HSP_HISTORY_NO, " &
                                    "   0 AS CH_NO " &
                                  " FROM LORRIRIA_HSP" &
                                  " ) TR " &
                                  " ON  LIS.PATIENT_NO = TR.PATIENT_NO " &
                                  "WHERE LIS.HSP_HISTORY_NO = 0  " &
                                    " AND LIS.CH_NO = 0"

                ' Adds nothing, so the subquery has no TR join or filter.
                Case Else
                    '処理なし
            End Select

            Return getSQLHspCh

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 貸出物管理単位混在チェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function chkKonzai() As Boolean
        ' Decides the end-date header. It returns False only for department-history-only data.
        log(clsSysMst.logLevel.DBG, "chkKonzai", "貸出物の管理単位混在チェック処理")
        Dim strUnit_Cd As String
        Dim cnt As Integer
        Dim datLendItem As datMTM_LENDITEM
        Try
            ' With no master list it returns True, which selects the discharge/end title.
            If parLendItem Is Nothing Then
                Return True
            End If

            strUnit_Cd = String.Empty
            cnt = 0

            ' Items with an empty LENDITEM_NM are skipped. cnt increases each time a named item's
            ' unit differs from the last one counted. Example: Dept, Dept, Hosp gives cnt 2 and
            ' True. Dept, Dept gives cnt 1, ends on Dept, and returns False.
            For Each datLendItem In parLendItem
                '対象データの貸出物が登録されている場合

                If Not String.IsNullOrEmpty(datLendItem.LENDITEM_NM) Then

                    '管理単位が違う場合
                    If Not (datLendItem.UNIT_CD = strUnit_Cd) Then
                        strUnit_Cd = datLendItem.UNIT_CD
                        cnt += 1
                    End If
                End If
            Next

            ' More than one counted unit change returns True. With one or zero changes, strUnit_Cd
            ' holds the last unit seen, or stays empty if no item was named.
            If cnt > 1 Then
                'データに複数の管理単位が混在している場合
                Return True
            ElseIf strUnit_Cd = clsConst.Enum_LendUnit.Each_Dept Then
                '科歴のみの場合
                Return False
            End If

            ' Reached for a single non-department unit or for no named items, and both use the
            ' discharge/end title.
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 患者単位のデータを１件にする
    ''' </summary>
    ''' <remarks></remarks>
    Private Function updPatientTani(ByVal dt As DataTable) As DataTable
        ' For items whose master unit is the patient unit, keeps one row per patient and item. The
        ' patient-unit join yields one row per stay, and these copies are removed here.
        log(clsSysMst.logLevel.DBG, "updPatientTani", "患者単位のデータを１件にする。")
        Dim strPntNo As String
        Dim datLendItem As datMTM_LENDITEM
        Dim rows() As DataRow
        Dim blnFirst As Boolean
        Dim strPatientTaniFlg As String
        Dim dr As DataRow
        Try
            strPatientTaniFlg = String.Empty
            ' Collects the codes of patient-unit items. When there are none, the loop below does
            ' nothing and only the final sort runs.
            Dim aryPatientTaniFlg As Object = New ArrayList

            For Each datLendItem In Me.parLendItem
                If datLendItem.UNIT_CD = clsConst.Enum_LendUnit.Each_Patient Then
                    aryPatientTaniFlg.Add(datLendItem.LENDITEM_CD)
                End If
            Next

            For Each strPatientTaniFlg In aryPatientTaniFlg
                ' Each pass sorts and copies the table. ToTable leaves out rows deleted in the
                ' previous pass, so the table stays sorted and those deletions are applied.
                dt.DefaultView.Sort = C_SORT_STRING_PATIENT
                dt = dt.DefaultView.ToTable
                ' Select without a sort returns rows in table order, so rows of the same patient
                ' come out together, with the lowest stay first.
                rows = dt.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(strPatientTaniFlg) & "'")

                blnFirst = True
                strPntNo = String.Empty
                ' Keeps the first row of each patient and marks the rest deleted. Example: patient
                ' A with stays 1, 2 and 3 keeps the stay 1 row, and stays 2 and 3 are deleted.
                For Each dr In rows
                    If strPntNo <> dr("PATIENT_NO").ToString Then
                        '前回識別項目と変わっていた場合
                        strPntNo = dr("PATIENT_NO").ToString
                        blnFirst = True
                    End If
                    If blnFirst Then
                        blnFirst = False
                    Else
                        dr.Delete()
                    End If
                Next
            Next
            '削除行を反映
            dt.AcceptChanges()

            ' Restores the listing order on the final table, which is returned as a new DataTable.
            dt.DefaultView.Sort = C_SORT_STRING
            dt = dt.DefaultView.ToTable

            Return dt

        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' データグリッドビュースタイル設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGridStyle()
        ' Gives each grid row the background colour of its lend item. Rows whose item is not in
        ' the master keep the grid default.
        log(clsSysMst.logLevel.DBG, "setGridStyle", "グリッドの書式設定")
        Dim intLendItmRowIndex As Integer
        Dim intOwnerRowIndex As Integer
        Dim row As DataGridViewRow
        Try
            intOwnerRowIndex = 0
            intLendItmRowIndex = 0

            ' Styles must exist before the row loop, because getRowIndex searches csRowIndex,
            ' which createCellStyles fills.
            Call createCellStyles()

            For Each row In Me.dgv001BRIVIVEL080F070.Rows
                ' LENDITEM_CD is read from the bound DataRow rather than a grid cell, so it works
                ' even though the item code is not a displayed column.
                intOwnerRowIndex = getRowIndex(getRowData(row, "LENDITEM_CD").ToString)
                ' -1 means no master entry for the item, and the row keeps its default style.
                If intOwnerRowIndex > -1 Then
                    'Grid行と貸出物コードが一致している場合
                    row.DefaultCellStyle = csLendItemStyle(intOwnerRowIndex)
                End If
            Next
            ' Leaves no row selected once the styles are applied.
            dgv001BRIVIVEL080F070.ClearSelection()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' データグリッドビューロウより値取得処理
    ''' </summary>
    ''' <param name="row">対象データグリッドビューロウ</param>
    ''' <param name="strItemName">取得項目名</param>
    ''' <remarks></remarks>
    Private Function getRowData(ByVal row As DataGridViewRow, ByVal strItemName As String) As Object
        ' Returns a column value from the DataRow behind a grid row, or Nothing for a Nothing row.
        log(clsSysMst.logLevel.DBG, "getRowData", "データグリッドビューロウより値取得処理")
        Try
            If Not row Is Nothing Then
                ' This only works while the grid is bound to a DataTable view. Item throws if the
                ' column name is missing from the table.
                Return DirectCast(row.DataBoundItem, DataRowView).Row.Item(strItemName)
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' セルスタイル作成処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub createCellStyles()
        ' Rebuilds csRowIndex and csLendItemStyle from the master, one entry per master record, in
        ' master order.
        log(clsSysMst.logLevel.DBG, "createCellStyles", "セルスタイル作成")
        Dim cWinColor As Color
        Dim intColor_R As Integer = 0
        Dim intColor_G As Integer = 0
        Dim intColor_B As Integer = 0
        Dim iClrOffset As Integer = 0
        Dim objStyle As Object
        Dim intLendItmCnt As Integer
        Dim datLendItem As datMTM_LENDITEM

        Try
            ' Cleared first so a second call does not append duplicates and shift the indexes of
            ' the two lists against each other.
            csRowIndex.Clear()
            csLendItemStyle.Clear()

            For intLendItmCnt = 0 To (parLendItem.Count - 1)
                datLendItem = parLendItem.Item(intLendItmCnt)

                ' Colour parts that are not numeric count as 0. Example: R "200", G empty, B "x"
                ' gives RGB(200, 0, 0), a pure red background.
                If IsNumeric(datLendItem.COLOR_CD_R) Then
                    intColor_R = datLendItem.COLOR_CD_R
                Else
                    intColor_R = 0
                End If

                If IsNumeric(datLendItem.COLOR_CD_G) Then
                    intColor_G = datLendItem.COLOR_CD_G
                Else
                    intColor_G = 0
                End If

                If IsNumeric(datLendItem.COLOR_CD_B) Then
                    intColor_B = datLendItem.COLOR_CD_B
                Else
                    intColor_B = 0
                End If

                ' RGB packs the parts as R + G×256 + B×65536, the Win32 COLORREF layout that
                ' ColorTranslator.FromWin32 reads. For (200, 0, 0) that is 200.
                cWinColor = ColorTranslator.FromWin32(RGB(intColor_R, intColor_G, intColor_B))

                ' Added in the same iteration as its style below, which keeps both lists at the
                ' same index.
                csRowIndex.Add(datLendItem.LENDITEM_CD)

                objStyle = New DataGridViewCellStyle
                objStyle.ForeColor = CR_DEFAULTFORECOLOR                '前景色設定
                objStyle.BackColor = cWinColor                          '背景色設定
                ' The selection colours equal the normal ones, so a selected row looks the same as
                ' an unselected one.
                objStyle.SelectionForeColor = objStyle.ForeColor()      '選択前景色設定
                objStyle.SelectionBackColor = cWinColor                 '選択背景色設定
                csLendItemStyle.Add(objStyle)
            Next
            Return

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' データグリッドビュー行スタイルインデックス取得
    ''' </summary>
    ''' <param name="strMngItem_Cd">貸出物コード</param>
    ''' <remarks></remarks>
    Private Function getRowIndex(ByVal strMngItem_Cd As String) As Integer
        ' Returns the index into csLendItemStyle for an item code, or -1 if the code is not found.
        log(clsSysMst.logLevel.DBG, "getRowIndex", "データグリッドビュー行スタイルインデックス取得")

        Try
            ' Linear search that returns the first match. If the master holds duplicate codes, the
            ' earlier record's style is used.
            For iCnt As Integer = 0 To (Me.csRowIndex.Count - 1)
                If csRowIndex(iCnt) = strMngItem_Cd Then
                    Return iCnt
                End If
            Next iCnt

            Return -1

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#End Region

#Region "共通イベント処理オーバーライド"

    ''' <summary>
    ''' [F12]キー押下時の処理
    ''' </summary>
    ''' <returns>
    ''' True  : デフォルト処理を行う
    ''' False : デフォルト処理を行わない
    ''' </returns>
    ''' <remarks>
    ''' 継承先フォームで[F12]キー押下時の処理を追加する際に、本メソッドをオーバーライドする
    ''' </remarks>
    Public Overrides Function F12KeyProc() As Boolean
        ' Closes the form through EndProc, which triggers FormClosing and the return to the owner.
        log(clsSysMst.logLevel.DBG, "F12KeyProc", "F12キー処理")
        Try
            EndProc()
        Catch ex As Exception
            Throw
        End Try
        ' Returns False so the base class default F12 handling does not also run after this form
        ' has closed.
        Return False
    End Function
#End Region

End Class
