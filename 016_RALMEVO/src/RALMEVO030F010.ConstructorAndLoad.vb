' Sets up the form's five export entries when it loads and adjusts them when it is first shown.
' Load takes the exclusive start status, reads ENV_00013, and fills three master tables. It stops
' with a message if the all-items table is empty. Otherwise it builds one clsLendInfo per
' processing type in lstLendInfo, binding each type to its checkbox, file textbox, folder button,
' counters, print controls or grid, and report objects. Shown then restores the saved control
' values, picks the first focus, and walks lstLendInfo to switch off grid entries that have no
' usable rows.
Imports TELREMEX
Imports BRIVIVEL
Imports System.IO.Directory
Imports System.Drawing.Printing


Partial Public Class RALMEVO030F010
    Inherits RALMEVO.RALMEVO000F010

    ''' <summary>
    ''' Base construction comes first, and InitializeComponent must run before Load, because Load
    ''' reads the designer controls it creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '  この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '  InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    '  フォームレベル変数定義・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・・
    Private CST_COL_ENABLEDFORECOLOR As Color = Color.Black               '有効時の色　BLACK指定
    Private CST_COL_DISABLEDFORECOLOR As Color = Color.DarkGray           '無効時の色　DarkGray指定
    Private bExecute As Boolean = False                         '実行中フラグ
    ''' <summary>
    ''' Set True only when setStartStatus refuses the start, just before Load closes the form.
    ''' </summary>
    Private pbExclusive As Boolean = False                      '排他フラグ
    ''' <summary>
    ''' Set True only when the all-items master is missing or empty, just before Load closes the
    ''' form, so the two flags record different reasons for closing.
    ''' </summary>
    Private cancelFlg As Boolean = False                        '廃案フラグ
    ''' <summary>
    ''' These 13 control names are passed to LoadLastValue in Shown. They include the checkboxes of
    ''' all five entries, so restored values are applied after Load sets the grid entries'
    ''' checkboxes.
    ''' </summary>
    Private LastValueCtl() As String = New String() {"rdo003RALMEVO030F010", _
                                                     "rdo004RALMEVO030F010", _
                                                     "chk007RALMEVO030F010", _
                                                     "chk008RALMEVO030F010", _
                                                     "chk009RALMEVO030F010", _
                                                     "rdo012RALMEVO030F010", _
                                                     "rdo013RALMEVO030F010", _
                                                     "chk022RALMEVO030F010", _
                                                     "chk039RALMEVO030F010", _
                                                     "chk050RALMEVO030F010", _
                                                     "chk072RALMEVO030F010", _
                                                     "chk089RALMEVO030F010", _
                                                     "chk080RALMEVO030F010"}     '前回値を保持するコントロール名
    ''' <summary>
    ''' Read once in Load and copied into every clsLendInfo, so each entry carries the same value.
    ''' </summary>
    Private strENV_00013 As String = String.Empty '2019/X/XX 対応No.Env
    Private strENV_00108 As String = String.Empty
    Private strENV_00109 As String = String.Empty

    ''' <summary>
    ''' フォームを開く時のイベント
    ''' </summary>
    Private Sub RALMEVO030F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod.Name, "フォームを開くイベント Start")

        Dim clsbitmap2 As TELREMEX.clsBmp
        Dim c As clsLendInfo
        Dim cLTM_MNGITEMKEEPLCT As BRIVIVEL.clsLTM_MNGITEMKEEPLCT
        Dim cLTM_MNGITEMMNGSTATUS As BRIVIVEL.clsLTM_MNGITEMMNGSTATUS

        ' Any exception in the steps below goes to ErrorProc and then CancelProc, and Finally
        ' clears the local references either way.
        Try
            ' 排他制御処理開始
            If Not setStartStatus(True) Then
                ' 【W0001】(E0008):排他処理された場合
                Me.pbExclusive = True

                ' Exit Sub is needed because Close does not stop this method, and the tables and
                ' entries below must not be built.
                Me.Close()

                Exit Sub
            End If

            '2019/X/XX 対応No.Env (S)
            strENV_00013 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00013)
            '2019/X/XX 対応No.Env (E)

            Using cDB As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '管理物項目(すべて)
                Using cLTM_MNGITEM_DEFINITION As New clsLTM_MNGITEM_DEFINITION(_userID)
                    ' The shared cDB connection is used here, and the row count of this table
                    ' decides at the check below whether the form can continue.
                    Me.dtLTM_MNGITEM_ALL = cLTM_MNGITEM_DEFINITION.getMNGITEM_DEFINITION_ALL(cDB)
                End Using

                '管理物状態（データ種別コード
                cLTM_MNGITEMMNGSTATUS = New BRIVIVEL.clsLTM_MNGITEMMNGSTATUS
                ' This and the next lookup create their helper objects without cDB, although they
                ' run inside its Using block.
                Me.dtLTM_MNGITEMMNGSTATUS = cLTM_MNGITEMMNGSTATUS.getMngItemMngStatusAllList()

                '状況取得起動確認
                cLTM_MNGITEMKEEPLCT = New BRIVIVEL.clsLTM_MNGITEMKEEPLCT
                Me.dtLTM_MNGITEMKEEPLCT = cLTM_MNGITEMKEEPLCT.getMngKeepLctListAll()

            End Using

            '基本情報マスタ選択非表示処理追加
            Call initMNGITEM_DEFINITION_PATIENT()

            '非標準オーダー選択非表示処理
            Call initMNGITEM_DEFINITION_HSP()

            '管理物項目の有無チェック
            If Not (Me.dtLTM_MNGITEM_ALL IsNot Nothing AndAlso Me.dtLTM_MNGITEM_ALL.Rows.Count > 0) Then
                ' A Nothing table and a table with zero rows lead to the same path: message E0009
                ' with the master name and the remedy text, cancelFlg set, the form closed, and no
                ' entries built.
                Me.showMsg("E0009", _
                           New String() {"管理物マスタ", _
                                         "マスタ保守より管理物マスタの登録", _
                                         Nothing})
                cancelFlg = True
                Me.Close()
                Exit Sub
            End If
            cliCom = New BRIVIVEL.clsCom()
            ' One bitmap helper supplies every folder, print and preview image set in the loop
            ' below.
            clsbitmap2 = New TELREMEX.clsBmp


            ' A new list is built on each Load, and the order of Add calls is the order in which
            ' Shown visits the entries.
            lstLendInfo = New List(Of clsLendInfo)

            '明細一括(基本情報)
            c = New clsLendInfo
            ' The basic-patient entry uses single labels and buttons and also has name-change
            ' print buttons with their own report object.
            c.ExecTypeL = Enum_RENKEI_SYORI.eBASIC_PATIENT
            c.chkControl = chk050RALMEVO030F010
            c.txtFileName = txt051RALMEVO030F010
            c.btnOpenFolder = btn052RALMEVO030F010
            c.DefaultFileName = getDefaultFileName(datEnv.Enum_ENV.ENV_00015, CST_FILE_KJ)
            c.lblAllCount = lbl053RALMEVO030F010
            c.lblNormalCount = lbl054RALMEVO030F010
            c.lblErrorCount = lbl055RALMEVO030F010
            c.lblSlightCount = lbl056RALMEVO030F010
            c.lblChangeNameCount = lbl060RALMEVO030F010
            c.btnPrint = btn057RALMEVO030F010
            c.btnPrintPreview = btn058RALMEVO030F010
            c.btnChangeNamePrint = btn061RALMEVO030F010
            c.btnChangeNamePrintPreview = btn062RALMEVO030F010
            c.clsPrint = New RALMEVO010R080(Me)
            c.clsChangeNamePrint = New RALMEVO010R090(Me)
            c.strENV_00013 = strENV_00013
            lstLendInfo.Add(c)

            '管理物
            c = New clsLendInfo
            ' The managed-item entry sets no name-change buttons, so the Nothing checks in the
            ' loop skip those handlers for it.
            c.ExecTypeL = Enum_RENKEI_SYORI.eMNGITEM
            c.chkControl = chk022RALMEVO030F010
            c.txtFileName = txt023RALMEVO030F010
            c.btnOpenFolder = btn024RALMEVO030F010
            c.DefaultFileName = getDefaultFileName(datEnv.Enum_ENV.ENV_00108, CST_FILE_KSDS2)
            c.lblAllCount = lbl026RALMEVO030F010
            c.lblNormalCount = lbl028RALMEVO030F010
            c.lblErrorCount = lbl030RALMEVO030F010
            c.lblSlightCount = lbl032RALMEVO030F010
            c.btnPrint = btn034RALMEVO030F010
            c.btnPrintPreview = btn035RALMEVO030F010
            c.clsPrint = New RALMEVO030R030(Me)
            c.strENV_00013 = strENV_00013
            lstLendInfo.Add(c)

            '明細一括(貸出情報)
            c = New clsLendInfo

            ' The lending-info entry, like the managed-item entry, uses labels and buttons and has
            ' no name-change print.
            c.ExecTypeL = Enum_RENKEI_SYORI.eLENDINFO
            c.chkControl = chk072RALMEVO030F010
            c.txtFileName = txt073RALMEVO030F010
            c.btnOpenFolder = btn074RALMEVO030F010
            c.DefaultFileName = getDefaultFileName(datEnv.Enum_ENV.ENV_00113, CST_FILE_KSDS3)
            c.lblAllCount = lbl075RALMEVO030F010
            c.lblNormalCount = lbl076RALMEVO030F010
            c.lblSlightCount = lbl078RALMEVO030F010
            c.lblErrorCount = lbl077RALMEVO030F010
            c.btnPrint = btn078RALMEVO030F010
            c.btnPrintPreview = btn079RALMEVO030F010
            c.clsPrint = New RALMEVO030R040(Me)
            c.strENV_00013 = strENV_00013
            lstLendInfo.Add(c)

            '明細一括作成
            c = New clsLendInfo
            ' The basic-from entry reports through grid dgv086 and the column-name constants
            ' ending in 1 instead of labels. It leaves btnPrint unset, so the loop must test
            ' dgvMngItem before touching btnPrint.
            c.ExecTypeL = Enum_RENKEI_SYORI.eBASIC_FROM
            c.chkControl = chk080RALMEVO030F010
            c.txtFileName = txt081RALMEVO030F010
            c.btnOpenFolder = btn082RALMEVO030F010
            c.DefaultFileName = getDefaultFileName(datEnv.Enum_ENV.ENV_00114, CST_FILE_LKJ)
            c.dgvMngItem = dgv086RALMEVO030F010
            c.strSelected = CST_COL_HSP_SELECTED1
            c.strMngItem_Nm = CST_COL_HSP_MNGITEM_NM1
            c.strAllCount = CST_COL_HSP_ALL_COUNT1
            c.strNormalCount = CST_COL_HSP_NORMAL_COUNT1
            c.strErrorCount = CST_COL_HSP_ERROR_COUNT1
            c.strSlightCount = CST_COL_HSP_SLIGHT_COUNT1
            c.strPrint = CST_COL_HSP_PRINT1
            c.strPrintPreview = CST_COL_HSP_PRINTPREVIEW1
            c.clsPrint = New RALMEVO030R020(Me)
            c.lblChangeNameCount = lbl088RALMEVO030F010
            c.btnChangeNamePrint = btn089RALMEVO030F010
            c.btnChangeNamePrintPreview = btn090RALMEVO030F010
            c.ChangeNameDerimi = RALMEVO010F010.Enum_BASICINFO_CHANGE_DERIMI.eLBASICINFO
            c.clsChangeNamePrint = New RALMEVO010R090(Me)
            c.strENV_00013 = strENV_00013
            lstLendInfo.Add(c)

            '明細一括(非標準オーダー)
            c = New clsLendInfo
            ' The non-standard order entry is also grid-based, using dgv044 and the unsuffixed
            ' column constants, and its name-change mode is eHSP.
            c.ExecTypeL = Enum_RENKEI_SYORI.eBASIC_HSP

            c.chkControl = chk039RALMEVO030F010
            c.txtFileName = txt040RALMEVO030F010
            c.btnOpenFolder = btn041RALMEVO030F010
            c.DefaultFileName = getDefaultFileName(datEnv.Enum_ENV.ENV_00109, CST_FILE_KJNY1)
            c.dgvMngItem = dgv044RALMEVO030F010
            c.strSelected = CST_COL_HSP_SELECTED
            c.strMngItem_Nm = CST_COL_HSP_MNGITEM_NM
            c.strAllCount = CST_COL_HSP_ALL_COUNT
            c.strNormalCount = CST_COL_HSP_NORMAL_COUNT
            c.strErrorCount = CST_COL_HSP_ERROR_COUNT
            c.strSlightCount = CST_COL_HSP_SLIGHT_COUNT
            c.strPrint = CST_COL_HSP_PRINT
            c.strPrintPreview = CST_COL_HSP_PRINTPREVIEW
            c.clsPrint = New RALMEVO030R010(Me)
            c.lblChangeNameCount = lbl047RALMEVO030F010
            c.btnChangeNamePrint = btn048RALMEVO030F010
            c.btnChangeNamePrintPreview = btn049RALMEVO030F010
            c.ChangeNameDerimi = RALMEVO010F010.Enum_BASICINFO_CHANGE_DERIMI.eHSP
            c.clsChangeNamePrint = New RALMEVO010R090(Me)
            c.strENV_00013 = strENV_00013
            lstLendInfo.Add(c)

            ' Each entry gets the folder image, its default file name in the textbox, and the
            ' shared folder handler. The shared handlers are attached once per Load.
            For Each lendInfo As clsLendInfo In lstLendInfo
                lendInfo.btnOpenFolder.Image = clsbitmap2.getBmp(TELREMEX.clsBmp.Enum_BmpType.OpenFolder)
                lendInfo.txtFileName.Text = lendInfo.DefaultFileName
                AddHandler lendInfo.btnOpenFolder.Click, AddressOf openFileBtn_Click
                ' A grid is what decides the branch. The patient, managed-item and lending entries
                ' get print and preview images and handlers. The basic-from and non-standard
                ' entries get their checkbox checked instead.
                If lendInfo.dgvMngItem Is Nothing Then
                    lendInfo.btnPrint.Image = clsbitmap2.getBmp(TELREMEX.clsBmp.Enum_BmpType.Print)
                    AddHandler lendInfo.btnPrint.Click, AddressOf printBtn_Click
                    lendInfo.btnPrintPreview.Image = clsbitmap2.getBmp(TELREMEX.clsBmp.Enum_BmpType.PrintPreview)
                    AddHandler lendInfo.btnPrintPreview.Click, AddressOf printPreviewBtn_Click
                Else
                    lendInfo.chkControl.Checked = True
                End If
                ' Three of the five entries (patient, basic-from and non-standard) set name-change
                ' buttons, so only those three get these handlers.
                If lendInfo.btnChangeNamePrint IsNot Nothing Then
                    lendInfo.btnChangeNamePrint.Image = clsbitmap2.getBmp(TELREMEX.clsBmp.Enum_BmpType.Print)
                    AddHandler lendInfo.btnChangeNamePrint.Click, AddressOf printChangeNameBtn_Click
                End If
                If lendInfo.btnChangeNamePrintPreview IsNot Nothing Then
                    lendInfo.btnChangeNamePrintPreview.Image = clsbitmap2.getBmp(TELREMEX.clsBmp.Enum_BmpType.PrintPreview)
                    AddHandler lendInfo.btnChangeNamePrintPreview.Click, AddressOf printPreviewChangeNameBtn_Click
                End If
            Next

            '排他制御処理終了
            Call setEnabled(Me, True)

        Catch ex As Exception
            '例外時処理
            Call ErrorProc(ex, True)
            ' CancelProc runs after ErrorProc has reported the exception, so a failed Load is not
            ' left half set up.
            Call CancelProc()
        Finally
            c = Nothing
            clsbitmap2 = Nothing
            cLTM_MNGITEMMNGSTATUS = Nothing
            cLTM_MNGITEMKEEPLCT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs after Load, so lstLendInfo and the loaded tables are already in place here.
    ''' </summary>
    Private Sub RALMEVO030F010_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod.Name, "フォームが開いた時のイベント Start")
        Try

            ' Saved values are applied first, so the grid checks below can still override a
            ' restored checked state.
            Call LoadLastValue(LastValueCtl, Nothing)
            ' Focus goes to btn005RALMEVO000F010 when it is enabled, otherwise to chk022RALMEVO030F010.
            If btn005RALMEVO000F010.Enabled = True Then
                btn005RALMEVO000F010.Select()
            Else
                Me.chk022RALMEVO030F010.Select()
            End If

            For Each c As clsLendInfo In lstLendInfo

                ' Only the grid-based entries are checked here; the label-based entries keep
                ' whatever LoadLastValue restored.
                If c.dgvMngItem IsNot Nothing Then

                    ' A DataSource of Nothing, or a DataTable with zero rows, unchecks and
                    ' disables the entry. The cast assumes that the DataSource is a DataTable.
                    If Not (CType(c.dgvMngItem, DataGridView).DataSource IsNot Nothing AndAlso CType(CType(c.dgvMngItem, DataGridView).DataSource, DataTable).Rows.Count > 0) Then
                        CType(c.chkControl, CheckBox).Checked = False
                        c.chkControl.Enabled = False
                    End If

                    If CType(c.dgvMngItem, DataGridView).DataSource IsNot Nothing Then
                        For Each dr As DataRow In CType(CType(c.dgvMngItem, DataGridView).DataSource, DataTable).Rows
                            ' CStr(1) gives "1", so only rows whose PRE_CD is "1" are tested
                            ' against the UNIT_CD and DATATYPE_CD pair. Each failing row disables
                            ' the entry and shows its own E0032, so two failing rows give two
                            ' messages.
                            If dr("PRE_CD").ToString = CStr(1) AndAlso checkDataTypeCd(dr("UNIT_CD").ToString, dr("DATATYPE_CD").ToString) = False Then
                                CType(c.chkControl, CheckBox).Checked = False
                                c.chkControl.Enabled = False
                                Me.showMsg("E0032", _
                                               New String() {String.Format("{0}は明細一括作成マスタのデータ種別が動作環境設定（連携方法）と", dr("MNGITEM_NM").ToString), _
                                                             Nothing})
                            End If
                        Next
                    End If
                End If
            Next

        Catch ex As Exception
            '(例外)

            Call ErrorProc(ex, True)

        End Try
    End Sub
End Class
