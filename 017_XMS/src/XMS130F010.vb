' Maintains the medical-institution master. It offers a list grid filtered by name, an edit panel
' for one record, save and delete inside a transaction, and CSV export. It also opens a
' group-master screen and an address-search screen, whose replies come back through rcvData. Load
' builds the helpers and combos and, depending on run mode, either shows the menu-only buttons or
' pre-fills the code and name. Shown then creates the working record _Med and calls repaint, which
' reloads the grid and empties the panel. AGENCY_CD_tmp holds the last loaded code so the code box
' only reloads on a real change, and return_FLG, set on show, save and delete, tells FormClosing
' whether to hand a result back to the owner form.
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' 医療機関登録画面
''' </summary>
''' <remarks></remarks>
Public Class XMS130F010
    Inherits XMS000F010

    '==========================================================================================
    '   定数
    '==========================================================================================
    Const CST_XMS130F020 As String = "XMS130F020"
    Const CST_BRIVIVEL090F010 As String = "BRIVIVEL090F010"
    ''' <summary>
    ''' Put on both ends of the name filter in getMED_AGENCY so that LIKE matches the text anywhere
    ''' in the institution name.
    ''' </summary>
    Const WILDCARDCHAR As String = "%"
    ''' <summary>
    ''' Shown in the status strip while the CSV export runs; the export handler's Finally block
    ''' clears it again.
    ''' </summary>
    Const CST_MSG_EXEC_CSV As String = "CSV出力実行中です。"

    '==========================================================================================
    '   変数
    '==========================================================================================
    '前画面
    Private pFrm As frmBase

    '次画面へ渡すパラメータ
    Private return_FLG As Enum_FormReturn = Enum_FormReturn.NONE

    '実行モード
    Private Enum Enum_RunMode
        eFromMenu = 1
        eFromOther = 2
    End Enum
    ''' <summary>
    ''' Stays eFromMenu unless the two-argument constructor ran. It decides which buttons Load
    ''' shows, which mode the group screen opens in, and whether FormClosing sends a result back.
    ''' </summary>
    Private eRunMode As Enum_RunMode = Enum_RunMode.eFromMenu

    ''' <summary>
    ''' Set only by the two-argument constructor, and copied into the code and name boxes by Load in
    ''' the non-menu mode.
    ''' </summary>
    Private _MedAgencyCd As String             '医療機関コード
    Private _MedAgencyNm As String             '医療機関名
    Private cliGridStyle As clsGridStyle       'グリッドスタイル用クラス
    ''' <summary>
    ''' Created in Load before setGridSortCriteria registers its columns; the column-header click
    ''' handler sorts through it.
    ''' </summary>
    Private cliGridSort As clsGridSort
    ''' <summary>
    ''' Last list bound to the grid by SetGrid or SearchProc. ClearProc clones its schema to show an
    ''' empty grid, so it must already have been loaded when a clear runs.
    ''' </summary>
    Private DataMED_AGENCY As DataTable

    '呼び出し画面
    Private frmXMS130F020 As XMS130F020 = Nothing       '医療機関グループマスタ画面
    Private frmBRIVIVEL090F010 As BRIVIVEL090F010 = Nothing

    'コンボセットクラス
    Private cliCombo As clsComboCom
    ''' <summary>
    ''' Code the panel last reflected. The code box's Validated handler compares against it to skip
    ''' needless lookups, and the Enter handler, setRowGrid and repaint keep it in step.
    ''' </summary>
    Private AGENCY_CD_tmp As String

    ''' <summary>
    ''' Working record for the edit panel. It is created in Shown, replaced by a lookup when the
    ''' code changes, filled from the inputs by getInputData, and written by UpdProc.
    ''' </summary>
    Private _Med As datMTM_MED_AGENCY_OneRec = Nothing


    '==========================================================================================
    '   CSV用プロパティ
    '==========================================================================================
    Private Const CST_STR_COMMA As String = ","                     'カンマ 
    ''' <summary>
    ''' Default file name offered by the save dialog for the export.
    ''' </summary>
    Private Const CST_CSV_TITLE_DATA As String = "医療機関マスタ.CSV"
    ''' <summary>
    ''' Column titles written as the first CSV row. Splitting on commas gives eight titles, in the
    ''' same order as the eight names in csvItemCommon.
    ''' </summary>
    Private Const CST_CSV_HEADER As String = "医療機関コード,医療機関名,医療機関グループコード,郵便番号,診療圏コード,住所,電話番号,表示順"

    ''' <summary>
    ''' Column names read from each data row for the CSV, one per header title. Their order here is
    ''' the column order in the file, so this list and the header text must change together.
    ''' </summary>
    Private csvItemCommon() As String = {"MED_AGENCY_CD",
                                         "MED_AGENCY_NM",
                                         "MED_AGENCY_GRP_CD",
                                         "ZIP_CD",
                                         "AREA_CD",
                                         "ADDRESS_NM",
                                         "TELNUMBER",
                                         "AG_DSPORDER"
                                        }      '医療機関マスタ明細部

    '==========================================================================================
    '   初期処理
    '==========================================================================================

    ''' <summary>
    ''' 新規登録用コンストラクタ(メニューからコールされる)
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub


    ''' <summary>
    ''' 既存データより検索済の状態で開くコンストラクタ
    ''' (顧客マスタや患者マスタからコールされる)
    ''' </summary>
    ''' <param name="pMedAgencyCd">MED_AGENCY_CD</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pMedAgencyCd As String, ByVal pMedAgencyNm As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Selects the mode used when another screen opens this one with a code and name to show.
        eRunMode = Enum_RunMode.eFromOther
        '検索条件のチェック
        _MedAgencyCd = pMedAgencyCd
        _MedAgencyNm = pMedAgencyNm

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub


    ''' <summary>
    ''' フォームクロース時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XMS130F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "医療機関マスタ画面＿閉じる Start")

        ' Built only when a result is handed back, keyed by this form's Name so the owner can tell
        ' which screen replied.
        Dim de As DictionaryEntry

        Try
            ' Child screens opened from here are disposed along with this form so none of them
            ' outlives it.
            If Not frmXMS130F020 Is Nothing Then
                frmXMS130F020.Dispose()
            End If
            If Not frmBRIVIVEL090F010 Is Nothing Then
                frmBRIVIVEL090F010.Dispose()
            End If

            Call setCloseFlg()

            '呼び出し元へ返却するデータの設定
            If Not pFrm Is Nothing Then
                ' From the menu, or while return_FLG is still NONE, the owner is only told that
                ' this screen is closing. Otherwise the flag is passed back together with the
                ' keyed entry.
                If eRunMode = Enum_RunMode.eFromMenu OrElse return_FLG = Enum_FormReturn.NONE Then
                    pFrm.backForm(False)
                Else
                    de = New DictionaryEntry(Me.Name, Nothing)
                    pFrm.backForm(False, return_FLG, de)
                End If
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Fields are released whether or not the hand-back succeeded.
            de = Nothing
            frmXMS130F020 = Nothing
            frmBRIVIVEL090F010 = Nothing
            pFrm = Nothing
            cliCombo = Nothing
            cliGridStyle = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XMS130F010_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "医療機関マスタ画面＿初期設定 Start")


        ' The owner recorded here is the form that FormClosing reports back to; it stays Nothing
        ' when the form was shown without an owner.
        Try
            'データセット起動元の前画面挿入
            pFrm = Owner

            'コンボセットクラス初期化
            cliCombo = New clsComboCom
            'グリッドスタイル用クラス
            cliGridStyle = New clsGridStyle
            ' The sorter has to exist before setGridSortCriteria runs, because that method adds
            ' its column criteria to this instance.
            cliGridSort = New clsGridSort

            '行高さの設定
            cliGridStyle.setGridHeight(dgv023XMS130F010)

            ' グリッドに自動生成を設定(表示後だと列幅が効かない)
            dgv023XMS130F010.AutoGenerateColumns = False

            '明細部ソート
            Call setGridSortCriteria()

            'コンボ初期設定
            Using clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                ' Both combo lists are read over one connection, which is closed once both are
                ' filled.
                cmb007XMS130F010.DataSource = cliCombo.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_MedAgencyGrp)
                cmb012XMS130F010.DataSource = cliCombo.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_Area)
            End Using
            'コンボボックス幅調整
            cmb007XMS130F010.setDropDownWidth()
            cmb012XMS130F010.setDropDownWidth()

            ' In menu mode the CSV button and the base form's action buttons are made visible.
            ' This includes the delete button, whose visibility F5KeyProc checks before deleting.
            ' In the other mode the code and name passed to the constructor are placed in the
            ' panel instead.
            If eRunMode = Enum_RunMode.eFromMenu Then
                btn001XMS130F010.Visible = True
                btn004XMS000F010.Visible = True
                '登録モード
                btn005XMS000F010.Visible = True
                btn007XMS000F010.Visible = True
            Else
                txt003XMS130F010.Text = _MedAgencyCd
                txt005XMS130F010.Text = _MedAgencyNm
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
            CancelProc()
        End Try
    End Sub

    ''' <summary>
    ''' フォームシェイン時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' 入力項目の設定を行う。（すでに別の方法で値を設定している場合は処理不要とする）
    ''' </remarks>
    Private Sub XMS130F010_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "医療機関マスタ画面＿初期値設定 Start")

        ' _Med is created before repaint so that later Validated and save handling always have a
        ' record to work on. return_FLG becomes OK here, so once shown, a non-menu screen always
        ' hands a result back on close.
        Try
            _Med = New datMTM_MED_AGENCY_OneRec

            '再描画
            repaint()

            'メニュー画面に戻った時は再検索されるようにする
            return_FLG = Enum_FormReturn.OK

        Catch ex As Exception
            ErrorProc(ex, True)
            CancelProc()
        End Try
    End Sub

    '==========================================================================================
    '   コントロールイベント
    '==========================================================================================

    ''' <summary>
    ''' 保存ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn006XMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006XMS000F010.Click
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "保存ボタンクリック時 Start")

        Try
            ' UpdProc runs the input checks itself and returns without saving when they fail; any
            ' exception it throws is reported here.
            Call UpdProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 削除ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn007XMS000F010_Click(sender As Object, e As EventArgs) Handles btn007XMS000F010.Click
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "削除ボタンクリック時 Start")

        Try
            ' DelProc checks that a code is entered and returns without deleting otherwise;
            ' exceptions surface here.
            Call DelProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' CSV出力ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn001XMS130F010_Click(sender As Object, e As EventArgs) Handles btn001XMS130F010.Click
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "CSV出力ボタンクリック時 Start")

        Dim FullFileName As String ' フルパスファイル名
        Dim fileName As String = Nothing ' ファイル名
        Dim filePath As String = Nothing ' パス
        FullFileName = Nothing

        Try
            ' The wait cursor and status text are restored in Finally, even when the dialog is
            ' cancelled or the export fails.
            Me.Cursor = Cursors.WaitCursor

            tsl002frmBase.Text = CST_MSG_EXEC_CSV

            ' 保存先ダイアログを表示
            FullFileName = cliCom.setSaveFileDialog(CST_CSV_TITLE_DATA, clsCSV.getCSVPath, clsCom.Enum_FileDialogType.eCSV)

            ' A null or empty path means the dialog was cancelled. The user is told and nothing is
            ' written.
            If String.IsNullOrEmpty(FullFileName) Then
                showMsg("I0011", {"データ抽出", Nothing})
            Else
                ' The chosen path is split into file name and folder because PutCSV and clsCSV
                ' take them separately.
                fileName = FileIO.FileSystem.GetName(FullFileName)
                filePath = System.IO.Path.GetDirectoryName(FullFileName)
                Call PutCSV(filePath, fileName)
            End If

        Catch ioEx As System.IO.IOException
            ' File-system failures such as a locked target are shown with their system message.
            ' All other errors go to the general error handler.
            showMsg("E0013", {"CSV出力", ioEx.Message})
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            tsl002frmBase.Text = String.Empty
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 医療機関グループコードボタン
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btn006XMS130F010_Click(sender As System.Object, e As System.EventArgs) _
                                                              Handles btn006XMS130F010.Click
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "医療機関グループコードボタンクリック時 Start")

        Try
            ' The group screen is opened through nextForm; its reply arrives later in rcvData
            ' under the group-screen key.
            Call execXMS130F020()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    '''郵便番号検索ボタン押下
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btn009XMS130F010_Click(sender As Object, e As EventArgs) _
                                                        Handles btn009XMS130F010.Click
        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "郵便番号ボタンクリック時 Start")

        Try
            ' The address screen is opened keyed by the zip box's Name; the chosen address comes
            ' back through rcvData.
            execBRIVIVEL090F010()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 絞込みボタン押下
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btn021XMS130F010_Click(sender As System.Object, e As System.EventArgs) _
                                                             Handles btn021XMS130F010.Click
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "絞込みボタンクリック時 Start")

        Try
            ' Searches using the name filter box and then empties the edit panel.
            SearchProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' クリアボタン押下
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btn022XMS130F010_Click(sender As System.Object, e As System.EventArgs) _
                                                             Handles btn022XMS130F010.Click
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "クリアボタンクリック時 Start")

        Try
            ' Clears the panel, the filter box and the grid rows, but keeps the grid's columns.
            ClearProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 医療機関一覧グリッド行ダブルクリック時
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>クリックしたデータを明細部へ表示する</remarks>
    Private Sub dgv023XMS130F010_CellDoubleClick(sender As Object, _
                                                 e As DataGridViewCellEventArgs) _
                                             Handles dgv023XMS130F010.CellDoubleClick
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "医療機関一覧グリッドダブルクリック時 Start")

        Try
            ' Double-clicks on the column header report a RowIndex of -1 and are ignored, so only
            ' data rows load into the panel.
            If e.RowIndex > -1 Then
                Call setRowGrid()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '=================================================================================
    '   ValidatedとEnterイベントの設定
    '=================================================================================
    ''' <summary>
    ''' 医療機関コードEnter処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' コードEnter時の入力値を退避する
    ''' </remarks>
    Private Sub txt003XMS130F010_Enter(sender As Object, e As EventArgs) _
                                                                                Handles txt003XMS130F010.Enter
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "医療機関コード入力開始 START")

        Try
            ' The code is recorded on entry so that Validated can tell whether the user actually
            ' changed it.
            AGENCY_CD_tmp = txt003XMS130F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 医療機関コードValidated処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' 入力コードの変更をチェック
    ''' 変更した場合は部分入力補完で使用可能な値か確認する
    ''' </remarks>
    Private Sub txt003XMS130F010_Validated(sender As Object, e As EventArgs) _
                                                                    Handles txt003XMS130F010.Validated
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "医療機関コード入力 Start")

        Try
            ' Compares ignoring case, kana type and width. For example, a full-width "ａ０１" typed
            ' over "A01" counts as unchanged, and no lookup runs.
            If Not System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(
                                    AGENCY_CD_tmp,
                                    txt003XMS130F010.Text,
                                    System.Globalization.CompareOptions.IgnoreCase _
                                        Or System.Globalization.CompareOptions.IgnoreKanaType _
                                        Or System.Globalization.CompareOptions.IgnoreWidth
                                 ) = 0 Then

                Using clsMEDAGENCY As New clsMTM_MED_AGENCY
                    ' Reads the single record for the typed code; a Nothing result means there is
                    ' no such code yet.
                    _Med = clsMEDAGENCY.getMED_AGENCY_OneRec(txt003XMS130F010.Text)
                End Using

                ' For an unknown code, the typed code is kept, a blank record replaces _Med, and
                ' every other panel field is emptied.
                If _Med Is Nothing Then
                    _Med = New datMTM_MED_AGENCY_OneRec

                    txt005XMS130F010.Text = Nothing
                    cliCom.setComboValue(cmb007XMS130F010, Nothing)
                    msk010XMS130F010.Text = Nothing
                    cliCom.setComboValue(cmb012XMS130F010, Nothing)
                    txt015XMS130F010.Text = Nothing
                    txt017XMS130F010.Text = Nothing
                    num019XMS130F010.Text = Nothing

                Else
                    txt005XMS130F010.Text = _Med.MED_AGENCY_NM
                    cliCom.setComboValue(cmb007XMS130F010, _Med.MED_AGENCY_GRP_CD)
                    msk010XMS130F010.Text = _Med.ZIP_CD
                    cliCom.setComboValue(cmb012XMS130F010, _Med.AREA_CD)
                    txt015XMS130F010.Text = _Med.ADDRESS_NM
                    txt017XMS130F010.Text = _Med.TELNUMBER
                    ' DSPORDER is nullable, so a record with no display order leaves the number
                    ' box empty.
                    If _Med.DSPORDER.HasValue Then
                        num019XMS130F010.Text = _Med.DSPORDER.Value
                    Else
                        num019XMS130F010.Text = Nothing
                    End If

                    '***************************************************************************************************
                    '二重入力チェックのため 変数に退避
                    '***************************************************************************************************
                    AGENCY_CD_tmp = txt003XMS130F010.Text

                End If
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 郵便番号Validated処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' 郵便番号の入力チェック
    ''' </remarks>
    Private Sub msk010XMS130F010_Validated(sender As Object, e As EventArgs) _
                                                              Handles msk010XMS130F010.Validated
        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "郵便番号入力 Start")

        Dim pAdd As ArrayList = Nothing
        Dim pAddRec As datMTM_ADDRESS_OneRec = Nothing

        ' When a zip lookup returns several addresses, only the first is used. It is applied with
        ' overwrite on, so the area and the address text are both replaced.
        Try
            '郵便番号を変更しても住所が同じケースが在るため
            '診療圏が入っている場合は郵便番号変更時でも住所再セットしない
            If String.IsNullOrEmpty(cmb012XMS130F010.Text) Then
                Using clsADDRESS As New clsMTM_ADDRESS
                    pAdd = clsADDRESS.getMTM_ADDRESS_Zip(msk010XMS130F010.Text)
                End Using

                ' An empty or missing result leaves every field as the user left it.
                If Not pAdd Is Nothing AndAlso pAdd.Count > 0 Then
                    pAddRec = pAdd.Item(0)
                    Call setAddress(pAddRec, True)
                End If
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            pAdd = Nothing
            pAddRec = Nothing
        End Try

    End Sub

    '=================================================================================
    '   グリッドセットイベント
    '=================================================================================
    ''' <summary>
    ''' ソートロジック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv023XMS130F010_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) _
                                                        Handles dgv023XMS130F010.ColumnHeaderMouseClick

        log(clsSysMst.logLevel.DBG, _
               System.Reflection.MethodBase.GetCurrentMethod().Name, _
               "グリッドソート Start")
        ' The cursor is reset in Finally, including on the early exits below.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Sorting an empty grid is skipped.
            If DirectCast(sender, DataGridView).Rows.Count <= 0 Then
                Exit Sub
            End If

            ' Only columns whose sort mode is Programmatic are sorted here; any other column is
            ' left to the grid's own handling.
            If DirectCast(sender, DataGridView).Columns(e.ColumnIndex).SortMode _
                <> DataGridViewColumnSortMode.Programmatic Then
                Exit Sub
            End If

            ' The sort key is the column's DataPropertyName, which has to match one of the keys
            ' registered in setGridSortCriteria.
            cliGridSort.SortRow(DirectCast(sender, DataGridView), _
                                DirectCast(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, _
                                e.ColumnIndex)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' ソート条件の設定(独自ソート)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGridSortCriteria()

        log(clsSysMst.logLevel.DBG, _
          System.Reflection.MethodBase.GetCurrentMethod().Name, _
          "独自ソート条件作成 Start")
        Dim alCriteria As ArrayList
        Try
            '医療機関コード
            alCriteria = New ArrayList
            ' Each entry maps a column key to a one-item list naming that same column with
            ' SortNone. The same pattern repeats for every sortable grid column below.
            alCriteria.Add(New DictionaryEntry("MED_AGENCY_CD", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("MED_AGENCY_CD", alCriteria)
            '医療機関名
            alCriteria = New ArrayList
            alCriteria.Add(New DictionaryEntry("MED_AGENCY_NM", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("MED_AGENCY_NM", alCriteria)
            '医療機関グループ名
            alCriteria = New ArrayList
            alCriteria.Add(New DictionaryEntry("MED_AGENCY_GRP_NM", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("MED_AGENCY_GRP_NM", alCriteria)
            '郵便番号
            alCriteria = New ArrayList
            alCriteria.Add(New DictionaryEntry("ZIP_CD", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("ZIP_CD", alCriteria)
            '診療圏名
            alCriteria = New ArrayList
            alCriteria.Add(New DictionaryEntry("AREA_NM", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("AREA_NM", alCriteria)
            '住所
            alCriteria = New ArrayList
            alCriteria.Add(New DictionaryEntry("ADDRESS_NM", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("ADDRESS_NM", alCriteria)
            '電話番号
            alCriteria = New ArrayList
            alCriteria.Add(New DictionaryEntry("TELNUMBER", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("TELNUMBER", alCriteria)
            '表示順
            alCriteria = New ArrayList
            alCriteria.Add(New DictionaryEntry("AG_DSPORDER", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("AG_DSPORDER", alCriteria)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 明細部の設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setRowGrid()
        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "グリッドデータ設定 START")

        Try
            ' Returns quietly when the grid has no current row.
            If dgv023XMS130F010.CurrentRow Is Nothing OrElse
               dgv023XMS130F010.CurrentRow.Index < 0 Then
                Return
            End If

            ' The grid is bound to a DataTable, so each bound item is a DataRowView, and its Row
            ' gives access to columns by name.
            Dim row As DataRow = DirectCast(dgv023XMS130F010.CurrentRow.DataBoundItem, DataRowView).Row

            ' ToString turns a DBNull column into an empty string, so a missing value clears the
            ' matching field instead of failing.
            txt003XMS130F010.Text = row("MED_AGENCY_CD").ToString
            txt005XMS130F010.Text = row("MED_AGENCY_NM").ToString
            cliCom.setComboValue(cmb007XMS130F010, row("MED_AGENCY_GRP_CD").ToString)
            msk010XMS130F010.Text = row("ZIP_CD").ToString
            cliCom.setComboValue(cmb012XMS130F010, row("AREA_CD").ToString)
            txt015XMS130F010.Text = row("ADDRESS_NM").ToString
            txt017XMS130F010.Text = row("TELNUMBER").ToString
            ' AG_DSPORDER is the alias given to the institution's own display order in the list
            ' query.
            num019XMS130F010.Text = row("AG_DSPORDER").ToString
            '二重入力チェックのため 変数に退避
            AGENCY_CD_tmp = txt003XMS130F010.Text

            row = Nothing

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 医療機関検索処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchProc()

        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "医療機関検索処理 Start")

        Try
            Me.Cursor = Cursors.WaitCursor
            ' ValidateChildren fires any pending validation first. If validation fails, the grid
            ' keeps its previous rows, but the panel below is still cleared.
            If ValidateChildren() Then
                lbl024XMS130F010.Text = Nothing
                DataMED_AGENCY = getMED_AGENCY()
                dgv023XMS130F010.DataSource = DataMED_AGENCY

                ' The row count is shown with thousands separators; for example, 1234 rows
                ' displays as "1,234".
                lbl024XMS130F010.Text = DirectCast(dgv023XMS130F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
            End If

            ' The panel is emptied so that no record from before the search stays loaded for
            ' editing.
            txt003XMS130F010.Text = Nothing
            txt005XMS130F010.Text = Nothing
            cliCom.setComboValue(cmb007XMS130F010, Nothing)
            msk010XMS130F010.Text = Nothing
            cliCom.setComboValue(cmb012XMS130F010, Nothing)
            txt015XMS130F010.Text = Nothing
            txt017XMS130F010.Text = Nothing
            num019XMS130F010.Text = Nothing

            dgv023XMS130F010.Focus()

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 検索条件に合う医療機関データを取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getMED_AGENCY() As DataTable

        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "医療機関一覧データ取得 Start")

        Dim ds As DataTable

        Try
            ds = New DataTable
            Using clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                With clsDB
                    ' Left joins keep institutions that have no group or no area; their group and
                    ' area names come back as null. Rows are ordered by institution code.
                    .setSQLDa("SELECT AG.MED_AGENCY_CD, AG.MED_AGENCY_NM, " & _
                              " AG.MED_AGENCY_GRP_CD, GRP.MED_AGENCY_GRP_NM, GRP.DSPORDER AS GRP_DSPORDER, AG.ZIP_CD, AG.AREA_CD, AR.AREA_NM, " & _
                              " AG.ADDRESS_NM, AG.TELNUMBER, AG.DSPORDER AS AG_DSPORDER " & _
                              " FROM ((MTM_MED_AGENCY AG LEFT JOIN MTM_MED_AGENCY_GRP GRP ON AG.MED_AGENCY_GRP_CD=GRP.MED_AGENCY_GRP_CD ) " & _
                              "LEFT JOIN MTM_AREA AR ON AG.AREA_CD=AR.AREA_CD ) " & _
                              "WHERE @MED_AGENCY_NM IS NULL OR AG.MED_AGENCY_NM LIKE @MED_AGENCY_NM " & _
                              "ORDER BY MED_AGENCY_CD", False)
                    .setParamDa("@MED_AGENCY_NM", clsDB.Enum_dbType.dbNVarChar)                 '医療機関名
                    ' A filter of "中央" becomes the parameter "%中央%". The third argument is True
                    ' when the box is empty, which pairs with the IS NULL test in the WHERE
                    ' clause.
                    .setValDa("@MED_AGENCY_NM", WILDCARDCHAR + txt028XMS130F010.Text + WILDCARDCHAR, _
                              String.IsNullOrEmpty(txt028XMS130F010.Text))
                    .execQueryDa(ds)
                End With
            End Using

        Catch ex As Exception
            Throw
        End Try

        ' Returns the filled table, which is empty when nothing matches.
        Return ds
    End Function

    ''' <summary>
    ''' 登録する際のチェック(他項目)
    ''' </summary>
    ''' <returns>異常:False 正常:True</returns>
    ''' <remarks></remarks>
    Private Function chkChSave() As Boolean

        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "医療機関情報を保存する際のチェック Start")

        Try
            ' The code is required. When present, it must also pass clsMisc.chkSjis.
            If String.IsNullOrEmpty(txt003XMS130F010.Text) Then
                addErrList("E0001", txt003XMS130F010.Name, _
                            lbl002XMS130F010.Text, Nothing)
            Else
                '特殊文字チェック
                'Shift-JIS変換で文字化けしていないかチェック
                If Not clsMisc.chkSjis(txt003XMS130F010.Text) Then
                    addErrList("E0021", txt003XMS130F010.Name, _
                                lbl002XMS130F010.Text, {"特殊文字", Nothing})
                End If
            End If

            ' The name is required; the error is labelled with the name's caption label.
            If String.IsNullOrEmpty(txt005XMS130F010.Text) Then
                addErrList("E0001", txt005XMS130F010.Name, _
                            lbl004XMS130F010.Text, Nothing)
            End If

            ' A group is required; the error is labelled with the group button's caption, since
            ' that button stands in for the field's label.
            If String.IsNullOrEmpty(cmb007XMS130F010.Text) Then
                addErrList("E0001", cmb007XMS130F010.Name, _
                            btn006XMS130F010.Text, Nothing)
            End If

            ' Every check runs before anything is shown, so all errors are collected first;
            ' nextErrForm then presents them and the save is refused.
            If getErrCount() > 0 Then
                Call nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 削除する際のチェック
    ''' </summary>
    ''' <returns>異常:False 正常:True</returns>
    ''' <remarks></remarks>
    Private Function chkChDel() As Boolean

        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "医療機関情報を削除する際のチェック Start")

        Try
            ' Only an entered code is required here; whether the code exists is not checked before
            ' the delete runs.
            If String.IsNullOrEmpty(txt003XMS130F010.Text) Then
                addErrList("E0014", txt003XMS130F010.Name, _
                            lbl002XMS130F010.Text, {"医療機関コード", Nothing})
            End If

            If getErrCount() > 0 Then
                Call nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 入力値を内部構造体に保持
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getInputData()

        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "入力値を内部構造体に保持")

        Dim tmpDSPORDER As Integer '表示順変換用
        Try
            ' Each field is overwritten from the panel, so _Med must already exist (it is created
            ' in Shown or replaced by a lookup).
            With _Med
                .MED_AGENCY_CD = txt003XMS130F010.Text
                .MED_AGENCY_NM = txt005XMS130F010.Text
                ' Combo values are taken from the combos' Text.
                .MED_AGENCY_GRP_CD = cmb007XMS130F010.Text
                ' An empty zip mask is stored as Nothing rather than as the box's text.
                If msk010XMS130F010.IsNullOrEmpty() Then
                    .ZIP_CD = Nothing
                Else
                    .ZIP_CD = msk010XMS130F010.Text
                End If
                .AREA_CD = cmb012XMS130F010.Text
                .ADDRESS_NM = txt015XMS130F010.Text
                .TELNUMBER = txt017XMS130F010.Text
                ' For example, "12" stores 12, while "" or "1.5" fails to parse and stores
                ' Nothing.
                If Integer.TryParse(num019XMS130F010.Text, tmpDSPORDER) Then
                    .DSPORDER = tmpDSPORDER
                Else
                    .DSPORDER = Nothing
                End If
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 保存処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()

        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name, "保存処理")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Validation runs before the inputs are gathered, so a refused save leaves _Med
            ' unchanged.
            If Not chkChSave() Then Exit Sub

            Call getInputData()

            Using clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                Using clsTRTMMedAgncy As New clsMTM_MED_AGENCY
                    'トランザクション開始
                    clsDB.ctlTran(clsDB.Enum_TranMode.Begin, False)
                    Try
                        '新規登録不可の場合
                        If clsTRTMMedAgncy.execInsUpdMTM_MED_AGENCY_GRP_OneRec(clsDB, _Med, True) = 0 Then
                            clsTRTMMedAgncy.execInsUpdMTM_MED_AGENCY_GRP_OneRec(clsDB, _Med, False)
                        End If
                        'コミット
                        clsDB.ctlTran(clsDB.Enum_TranMode.Commit, False)
                    Catch ex As Exception
                        'ロールバック
                        clsDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        Throw
                    End Try
                End Using
            End Using
            '呼び出し元への返却データの設定
            return_FLG = Enum_FormReturn.OK
            ' repaint reloads the full list and empties the panel after a save.
            Call repaint()

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DelProc()

        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "削除処理")

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The delete proceeds only when a code is entered.
            If Not chkChDel() Then Exit Sub

            Using clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                Using clsTRTMMedAgncy As New clsMTM_MED_AGENCY
                    'トランザクション開始
                    clsDB.ctlTran(clsDB.Enum_TranMode.Begin, False)
                    Try
                        ' The delete uses the code in the code box, not the grid's selected row.
                        clsTRTMMedAgncy.execDelMED_AGENCYPatient(clsDB, txt003XMS130F010.Text)
                        'コミット
                        clsDB.ctlTran(clsDB.Enum_TranMode.Commit, False)
                    Catch ex As Exception
                        'ロールバック
                        clsDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        Throw
                    End Try
                End Using
            End Using
            '呼び出し元への返却データの設定
            return_FLG = Enum_FormReturn.OK
            ' repaint reloads the full list and empties the panel after a delete.
            repaint()

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' クリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearProc()

        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name, "クリア処理")
        Try
            ' Unlike repaint, this also clears the name filter box and does not reload from the
            ' database.
            txt003XMS130F010.Text = Nothing
            txt005XMS130F010.Text = Nothing
            cliCom.setComboValue(cmb007XMS130F010, Nothing)
            msk010XMS130F010.Text = Nothing
            cliCom.setComboValue(cmb012XMS130F010, Nothing)
            txt015XMS130F010.Text = Nothing
            txt017XMS130F010.Text = Nothing
            num019XMS130F010.Text = Nothing

            txt028XMS130F010.Text = Nothing

            ' Clone copies the table's columns without its rows, so the grid keeps its layout but
            ' shows no data and the count label reads "0".
            dgv023XMS130F010.DataSource = DataMED_AGENCY.Clone

            lbl024XMS130F010.Text = DirectCast(dgv023XMS130F010.DataSource, DataTable).Rows.Count.ToString("#,##0")

            txt003XMS130F010.Focus()

        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' CSV出力処理
    ''' </summary>
    ''' <param name="pFilePath">ファイルパス</param>
    ''' <param name="pFileNm">ファイル名称</param>
    ''' <returns>異常:False 正常:True</returns>
    ''' <remarks></remarks>
    Private Function PutCSV(ByVal pFilePath As String, ByVal pFileNm As String) As Boolean

        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "CSV出力")

        ' Set True after a successful write and also when the user declines to overwrite;
        ' exceptions are rethrown, not turned into False.
        Dim processFlg As Boolean = False
        Dim arAllData As ArrayList = Nothing
        Dim arDetailRec As ArrayList = Nothing
        Dim DataAll As DataTable = Nothing

        Try
            arAllData = New ArrayList

            ' clsCSV is created for the chosen file name and folder; the Using block disposes it
            ' on every path out.
            Using clsCSV As New clsCSV(pFileNm, pFilePath)

                If clsCSV.chkFileFind Then
                    ' When the file already exists, Yes deletes it before writing, and No skips
                    ' the export entirely.
                    If confMsg("Q0001", {"同じ名前のファイルが存在します。置き換えますが", Nothing}) = MsgBoxResult.Yes Then
                        If clsCSV.chkFileFind Then
                            clsCSV.delFile()
                        End If
                    Else
                        processFlg = True
                        ' Exit Try jumps to the Finally block, and the surrounding Using still
                        ' disposes clsCSV.
                        Exit Try
                    End If
                End If

                ' Lets the window repaint after the dialogs close and before the export begins.
                System.Windows.Forms.Application.DoEvents()

                ' The header is written first, as eight separate fields.
                clsCSV.putCSV(Split(CST_CSV_HEADER, CST_STR_COMMA))

                Using clsMEDAGENCY As New clsMTM_MED_AGENCY
                    ' The export reads the full list from clsMTM_MED_AGENCY, not the filtered rows
                    ' shown in the grid.
                    DataAll = clsMEDAGENCY.getMED_AGENCY
                End Using

                For Each dr As DataRow In DataAll.Rows
                    arDetailRec = New ArrayList()
                    SetDetailToArray(dr, arDetailRec)
                    ' A clone is stored because the same list is cleared right after, which would
                    ' otherwise empty the stored copy.
                    arAllData.Add(arDetailRec.Clone)
                    arDetailRec.Clear()
                    arDetailRec = Nothing
                Next

                ' All detail rows are written in one call, after the header.
                clsCSV.putCSV_Array(arAllData)

                Call showMsg("I0006", {"データ抽出", Nothing})
                processFlg = True

            End Using

        Catch ex As Exception
            Throw
        Finally
            If Not DataAll Is Nothing Then
                DataAll.Dispose()
            End If
            If Not arAllData Is Nothing Then
                arAllData.Clear()
            End If
            If Not arDetailRec Is Nothing Then
                arDetailRec.Clear()
            End If
            DataAll = Nothing
            arAllData = Nothing
            arDetailRec = Nothing
        End Try

        Return processFlg
    End Function

    ''' <summary>
    ''' カラムのデータを、配列に格納
    ''' </summary>
    ''' <param name="pDataRow">出力データ</param>
    ''' <param name="pArData">配列</param>
    ''' <remarks></remarks>
    Private Sub SetDetailToArray(ByVal pDataRow As DataRow, ByRef pArData As ArrayList)

        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "明細を配列に設定")

        Dim iLoop As Integer

        Try
            With pDataRow
                ' One value is taken per name in csvItemCommon, in that order. A DBNull becomes an
                ' empty string, while a name missing from the table throws.
                For iLoop = 0 To csvItemCommon.Length - 1
                    pArData.Add(.Item(csvItemCommon(iLoop)).ToString)
                Next
            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 住所情報の設定
    ''' </summary>
    ''' <param name="AddressRec"></param>
    ''' <param name="bOverWrite"></param>
    ''' <remarks></remarks>
    Private Sub setAddress(ByVal AddressRec As datMTM_ADDRESS_OneRec, _
                           ByVal bOverWrite As Boolean)
        log(clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod().Name, _
            "住所設定 Start")

        Try
            ' A Nothing record leaves every field unchanged.
            If Not AddressRec Is Nothing Then
                With AddressRec
                    ' The zip is always copied. The area and the address text change only when
                    ' bOverWrite is True; the address is prefecture, municipality and district
                    ' joined with no separator.
                    msk010XMS130F010.Text = .ZIP_CD
                    If bOverWrite Then  '引き数値が True の場合は上書きする
                        cliCom.setComboValue(cmb012XMS130F010, .AREA_CD)
                        txt015XMS130F010.Text = .PREFECTURE_NM & .MUNICIPALITY_NM & .DISTRICT_NM
                    End If
                End With
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 医療機関グループマスタ画面
    ''' </summary>
    ''' <remarks></remarks>
    Private Function execXMS130F020() As Boolean
        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "医療機関グループマスタ画面を起動 Start")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Any earlier reference is dropped; rcvData disposes the previous group screen when it
            ' replies.
            frmXMS130F020 = Nothing
            ' The child's run mode mirrors this screen's, so a group screen opened from a screen
            ' in other mode also runs in its other mode.
            If eRunMode = Enum_RunMode.eFromMenu Then
                frmXMS130F020 = New XMS130F020(XMS130F020.Enum_XMS130F020_RunMode.eFromMenu)
            Else
                frmXMS130F020 = New XMS130F020(XMS130F020.Enum_XMS130F020_RunMode.eFromOther)
            End If
            ' The result of nextForm is returned, and the reply is handled later in rcvData.
            Return nextForm(frmXMS130F020)

        Catch ex As Exception
            Throw

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' 住所検索画面
    ''' </summary>
    ''' <remarks></remarks>
    Private Function execBRIVIVEL090F010() As Boolean
        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "住所検索画面を起動 Start")

        Try
            Me.Cursor = Cursors.WaitCursor

            frmBRIVIVEL090F010 = Nothing
            ' The zip box's Name is passed to the address screen, and rcvData matches replies on
            ' that same Name.
            frmBRIVIVEL090F010 = New BRIVIVEL.BRIVIVEL090F010(msk010XMS130F010.Name())
            Return nextForm(frmBRIVIVEL090F010)
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' グリッドセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetGrid()

        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "グリッドセット START")

        Dim AGENCY_CD As String = Nothing
        Try
            '矢印キー押下の時⇒修正で使う
            If Not dgv023XMS130F010.CurrentRow Is Nothing Then
                ' The current row's code is remembered before the rebind, so the same institution
                ' can be selected again afterwards.
                AGENCY_CD = DirectCast(dgv023XMS130F010.CurrentRow.DataBoundItem, _
                                       DataRowView).Row("MED_AGENCY_CD").ToString
            End If
            Using clsMEDAGENCY As New clsMTM_MED_AGENCY
                ' SetGrid always loads the full list and ignores the name filter, so after save or
                ' delete the grid shows every institution.
                DataMED_AGENCY = clsMEDAGENCY.getMED_AGENCY
                dgv023XMS130F010.DataSource = DataMED_AGENCY
            End Using
            ' The remembered row is found with the same case-, kana- and width-insensitive
            ' comparison the code box uses; if several rows match, the last one becomes current.
            For Each r As DataGridViewRow In dgv023XMS130F010.Rows
                If System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(AGENCY_CD, _
                        DirectCast(r.DataBoundItem, DataRowView).Row("MED_AGENCY_CD").ToString, _
                        System.Globalization.CompareOptions.IgnoreCase _
                        Or System.Globalization.CompareOptions.IgnoreKanaType _
                        Or System.Globalization.CompareOptions.IgnoreWidth) = 0 Then
                    dgv023XMS130F010.CurrentCell = r.Cells(0)
                End If
            Next

            ' The count label shows 0 when there is no data source or no rows; otherwise it shows
            ' a thousands-separated count.
            If Not dgv023XMS130F010.DataSource Is Nothing Then
                If dgv023XMS130F010.RowCount = 0 Then
                    lbl024XMS130F010.Text = CStr(0)
                Else
                    lbl024XMS130F010.Text = DirectCast(dgv023XMS130F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
                End If
            Else
                lbl024XMS130F010.Text = CStr(0)
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 画面再描画
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub repaint()

        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "画面再描画 Start")

        Try
            ' グリッドに自動生成を設定(表示後だと列幅が効かない)
            dgv023XMS130F010.AutoGenerateColumns = False
            '一覧の設定
            SetGrid()

            ' The panel is emptied after the grid reloads, so no earlier record remains selected
            ' for editing.
            txt003XMS130F010.Text = Nothing
            txt005XMS130F010.Text = Nothing
            cliCom.setComboValue(cmb007XMS130F010, Nothing)
            msk010XMS130F010.Text = Nothing
            cliCom.setComboValue(cmb012XMS130F010, Nothing)
            txt015XMS130F010.Text = Nothing
            txt017XMS130F010.Text = Nothing
            num019XMS130F010.Text = Nothing
            ' Reset so that the next code entered counts as a change and is looked up.
            AGENCY_CD_tmp = Nothing

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 印刷・プレビュー処理
    ''' </summary>
    ''' <param name="prRepid">帳票ID</param>
    ''' <param name="prPrintFlg">印刷フラグ　True:印刷プレビュー画面へ False:印刷設定画面へ</param>
    ''' <returns>True:正常終了 False:印刷処理中断</returns>
    ''' <remarks></remarks>
    Protected Overrides Function printProc(ByVal prRepid As clsReportMastFunc.Enum_ReportId, ByVal prPrintFlg As Boolean) As Boolean

        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "印刷・プレビュー処理 START")

        Try
            ' The report class is given this form; its result is returned as the outcome of
            ' printing or preview.
            Using clsREPOFC As New XMS130R010(Me)
                Return clsREPOFC.Prn_MED_AGENCY(prPrintFlg)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' データ受け渡しプロトタイプ定義
    ''' </summary>
    ''' <param name="de"></param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal fret As Enum_FormReturn, ByVal de As DictionaryEntry)

        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "子画面からデータ受信時 Start")

        Dim MED_AGENCY_CD As String = Nothing
        Dim MED_AGENCY_GRP_CD As String

        Try
            ' The key identifies which child screen replied: the zip box's Name for the address
            ' search, or the group screen's form name.
            Select Case de.Key.ToString
                ' Replies from the address screen arrive under the mask's Name, as passed in
                ' execBRIVIVEL090F010.
                Case msk010XMS130F010.Name
                    ' The address screen is disposed on every reply, OK or not, and the zip box
                    ' gets focus back afterwards.
                    If Not frmBRIVIVEL090F010 Is Nothing Then
                        frmBRIVIVEL090F010.Dispose()
                    End If
                    frmBRIVIVEL090F010 = Nothing
                    ' Only OK replies are applied; a cancelled reply still disposes the child
                    ' screen and restores focus.
                    If fret = Enum_FormReturn.OK Then
                        If Not de.Value Is Nothing AndAlso TypeOf de.Value Is ArrayList Then
                            Dim alRet As ArrayList = DirectCast(de.Value, ArrayList)
                            ' Item 0 is compared with OverWrite to decide whether to overwrite,
                            ' and item 1 is the address record. A list with fewer than two items
                            ' is ignored.
                            If alRet.Count > 1 Then
                                Call setAddress(CType(alRet.Item(1), datMTM_ADDRESS_OneRec), (alRet.Item(0) = clsConst.Enum_OverWrite.OverWrite))
                            End If
                            alRet = Nothing
                        End If
                    End If

                    msk010XMS130F010.Focus()
                    ' The zip text is selected so the user can retype it straight away.
                    msk010XMS130F010.SelectAll()

                Case CST_XMS130F020
                    If Not frmXMS130F020 Is Nothing Then
                        frmXMS130F020.Dispose()
                    End If
                    frmXMS130F020 = Nothing

                    ' After an OK reply, the grid is reloaded and the group combo is rebuilt so
                    ' that changes made in the group screen show up here.
                    If fret = Enum_FormReturn.OK Then
                        '矢印キー押下の時⇒修正で使う
                        If Not dgv023XMS130F010.CurrentRow Is Nothing Then
                            ' The current row's code is remembered so the same institution can be
                            ' selected again after SetGrid rebinds the grid.
                            MED_AGENCY_CD = DirectCast(dgv023XMS130F010.CurrentRow.DataBoundItem, _
                                                   DataRowView).Row("MED_AGENCY_CD").ToString
                        End If
                        Call SetGrid()
                        For Each r As DataGridViewRow In dgv023XMS130F010.Rows
                            ' Plain string equality is used here, unlike SetGrid's case-, kana-
                            ' and width-insensitive comparison.
                            If DirectCast(r.DataBoundItem, DataRowView).Row("MED_AGENCY_CD").ToString = MED_AGENCY_CD Then
                                dgv023XMS130F010.CurrentCell = r.Cells(0)
                            End If
                        Next

                        '選択中のグループを退避
                        MED_AGENCY_GRP_CD = cmb007XMS130F010.Text

                        '再度展開
                        Using clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                            ' The selected group text is saved before the combo's data source is
                            ' replaced, then set back afterwards. This works only if that group
                            ' still exists in the new list.
                            cmb007XMS130F010.DataSource = cliCombo.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_MedAgencyGrp)
                        End Using
                        'コンボボックス幅調整
                        cmb007XMS130F010.setDropDownWidth()
                        '退避したグループを再設定
                        cliCom.setComboValue(cmb007XMS130F010, MED_AGENCY_GRP_CD)

                    End If

                    cmb007XMS130F010.Focus()

                Case Else
                End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' F1キー押下処理
    ''' </summary>
    ''' <remarks>
    ''' 医療機関グループマスタ画面を起動(ヘルプ機能は本画面に適用しない)
    ''' </remarks>
    Public Overrides Function F1KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "Ｆ１キー押下 Start")

        Try
            ' The base handling runs first, then the key opens a picker for the focused field: the
            ' group combo opens the group screen, and the zip box opens the address search.
            MyBase.F1KeyProc()

            Select Case ActiveControl.Name
                Case cmb007XMS130F010.Name
                    Call execXMS130F020()

                Case msk010XMS130F010.Name
                    Call execBRIVIVEL090F010()

                Case Else
                    'ヘルプ機能呼び出し無し
            End Select

        Catch ex As Exception
            Throw
        End Try

        ' Always returns True, whichever control had focus.
        Return True
    End Function

    ''' <summary>
    ''' F5キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' 機能：削除
    ''' </remarks>
    Public Overrides Function F5KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "Ｆ５キー押下 Start")

        Try
            ' A delete runs only when the delete button is visible, which Load arranges in menu
            ' mode only.
            Call MyBase.F5KeyProc()

            '削除ボタン表示=削除モード
            If btn007XMS000F010.Visible Then

                Call DelProc()

            End If

        Catch ex As Exception
            Throw

        End Try

        Return True

    End Function

    ''' <summary>
    ''' F7キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' 機能：保存
    ''' </remarks>
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "Ｆ７キー押下 Start")

        Try
            MyBase.F7KeyProc()

            ' F7 runs the same save path as the save button, including its checks.
            Call UpdProc()

        Catch ex As Exception
            Throw

        End Try

        Return True

    End Function

    ''' <summary>
    ''' F11キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' 機能：検索
    ''' </remarks>
    Public Overrides Function F11KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "Ｆ１１キー押下 Start")

        Try
            MyBase.F11KeyProc()
            ' F11 runs the same search as the filter button, including clearing the panel.
            Call SearchProc()

        Catch ex As Exception
            Throw

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Enter処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' 機能オーバーライド
    ''' </remarks>
    Public Overrides Function EnterProc() As Boolean
        log(clsSysMst.logLevel.DBG, _
        System.Reflection.MethodBase.GetCurrentMethod().Name, _
        "ENTER処理 Start")

        Try
            ' Enter on the grid loads the current row into the panel instead of doing the base
            ' form's Enter handling; other controls keep the base behaviour.
            If ActiveControl.Name = dgv023XMS130F010.Name Then
                Call setRowGrid()
            Else
                Call MyBase.EnterProc()
            End If

        Catch ex As Exception
            Throw

        End Try

        Return True

    End Function

End Class
