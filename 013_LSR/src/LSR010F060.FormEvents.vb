' Runs the lifecycle and button events of a grid form whose constructor stores a search number.
' Load builds the helper objects, binds the owner form, checks the count with chkKensu, drops the
' two lending columns when that feature is off, and applies the user's saved column layout. Shown
' reads one free-item record and fills the grid through GridSet. FormClosing saves the layout only
' if pLoadFlg was cleared by a full Load, hands pReturnValue back to the owner, and releases
' helpers, child forms and the grid's DataTable. Error handlers report through ErrorProc, and the
' Load and Shown paths restore the cursor or cancel the form as needed.
Imports TELREMEX

Partial Public Class LSR010F060
    Inherits LSR000F020

    '-----------------------------------------------------------------------
    '　機能：コンストラクタ
    '　引数：なし
    '　戻値：なし
    '-----------------------------------------------------------------------
    Public Sub New(ByVal pSearchNo As Integer)
        InitializeComponent()
        ' Only stores the number here; the grid is not filled until the Shown event.
        pValueSearchNo = pSearchNo
    End Sub

    '-----------------------------------------------------------------------
    '　機能：画面ロード時イベント
    '　引数：sender…発生源オブジェクト
    '　引数：e…イベントデータを格納しているオブジェクト
    '　戻値：なし
    '-----------------------------------------------------------------------
    Private Sub LSR010F060_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.DBG, "LSR010F060_Load", "画面ロード START")

        ' Declared outside the Try so that Finally can release it even when construction fails.
        Dim clsGridStyle As BRIVIVEL.clsGridStyle = Nothing

        Try
            clsGridStyle = New BRIVIVEL.clsGridStyle '//社内グリッドスタイル
            cliXTM_ITMSEL_LIST = New BRIVIVEL.clsXTM_ITMSEL_LIST()
            cliXTM_GENDER = New BRIVIVEL.clsXTM_GENDER()                     '//性別マスタクラス作成
            cliLTI_MNGITEMINFO = New BRIVIVEL.clsLTI_MNGITEMINFO()
            cliGridSort = New BRIVIVEL.clsGridSort
            cliCom = New BRIVIVEL.clsCom()

            ' The owner must be an TELREMEX.frmBase, because DirectCast throws on any other type.
            ' Failures raised before this line leave mFrm as Nothing.
            mFrm = DirectCast(Me.Owner, TELREMEX.frmBase)

            '//データグリッドビューにオートサイズカラムプロパティをセットしない
            dgv001LSR010F060.AutoGenerateColumns = False

            '//色保持
            colorBack = dgv001LSR010F060.DefaultCellStyle.BackColor              '//背景色
            ' Keeps the default cell colours in fields so later code can restore them after
            ' changing row colours.
            colorFore = dgv001LSR010F060.DefaultCellStyle.ForeColor              '//前景色

            ' When chkKensu fails, the owner gets a cancel flag and the form ends with CANSEL.
            ' Load returns before the columns are set and before pLoadFlg is cleared, so
            ' FormClosing will not save the layout.
            If Not chkKensu() Then
                mFrm.setCancelFlg(True)
                Call EndProc(TELREMEX.frmBase.Enum_FormReturn.CANSEL, False)
                Exit Sub
            End If

            '貸出機能表示判定(CT-191)
            '//貸出記録画面使用区分取得
            pUseSubLetting = (CType(TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00170), clsConst.Enum_UseSubLetting))

            ' The Then branch is empty on purpose: the lending columns stay only when the setting
            ' equals Use. Any other value removes both.
            If pUseSubLetting = TELREMEX.clsConst.Enum_UseSubLetting.Use Then
            Else
                ' Each Index is read at the time of its call. After the first RemoveAt shifts the
                ' later columns, the second call still finds the right column.
                dgv001LSR010F060.Columns.RemoveAt(cb1001LSR010F060.Index)
                dgv001LSR010F060.Columns.RemoveAt(cb2001LSR010F060.Index)
            End If

            ' Runs after the optional removal, so it sees only the columns that remain.
            Call setColumns()

            '表示項目セット
            arXTM_ITEMLIST = cliXTM_ITMSEL_LIST.getDispDefaultClm(Me.Name, dgv001LSR010F060.Name)              '表示項目データセット
            arXTM_SELECTLIST = cliXTM_ITMSEL_LIST.getDispClm(Me.Name, dgv001LSR010F060.Name, _userID)           '選択項目データセット
            ' Select Case True takes the first true case. The user's saved selection wins over the
            ' default list, and when both are Nothing the grid keeps its designer columns.
            Select Case True
                Case arXTM_SELECTLIST IsNot Nothing : cliXTM_ITMSEL_LIST.setDispClm(dgv001LSR010F060, arXTM_SELECTLIST)
                Case arXTM_ITEMLIST IsNot Nothing : cliXTM_ITMSEL_LIST.setDispClm(dgv001LSR010F060, arXTM_ITEMLIST)
                Case Else
            End Select

            'グリッドの高さをテーブルレイアウトパネルと連動して設定
            clsGridStyle.setGridHeight(dgv001LSR010F060)

            ' Cleared only at the end of a successful Load. FormClosing relies on it to decide
            ' whether the column layout is worth saving.
            pLoadFlg = False

        Catch excp As Exception
            ' ErrorProc reports the error before the form is torn down.
            Call ErrorProc(excp, True)
            'フォームクローズするためキャンセルフラグON
            If Not mFrm Is Nothing Then
                mFrm.setCancelFlg(True)
            End If
            ' EndProc runs whether or not an owner was found, so a failed Load always closes the
            ' form.
            Call EndProc(TELREMEX.frmBase.Enum_FormReturn.CANSEL, False)
        Finally

            clsGridStyle = Nothing

        End Try
    End Sub

    '-----------------------------------------------------------------------
    '　機能：画面表示時処理
    '　引数：sender…発生源オブジェクト
    '　引数：e…イベントデータを格納しているオブジェクト
    '　戻値：なし
    '-----------------------------------------------------------------------
    Private Sub LSR010F060_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        ' Shown fires after Load. A form that Load cancelled through EndProc is closing at this
        ' point.
        log(clsSysMst.logLevel.DBG, "LSR010F060_Shown", "画面表示 START")

        ' The Finally block restores the cursor even when loading or filling the grid throws.
        Me.Cursor = Cursors.WaitCursor

        Dim clsLTM_LENDFREEITEM As BRIVIVEL.clsLTM_LENDFREEITEM

        Try

            clsLTM_LENDFREEITEM = New BRIVIVEL.clsLTM_LENDFREEITEM

            ' Loaded on every Shown event, before the grid is filled.
            datLTM_FREEITEM = clsLTM_LENDFREEITEM.getLendFreeItemOneRec 'DBより参照した、該当フリー項目名称マスタ.フリー項目１のデータセット

            If GridSet() = False Then
            End If

        Catch excp As Exception
            ' Errors are reported, and the form stays open with whatever the grid holds.
            Call ErrorProc(excp, True)

        Finally
            clsLTM_LENDFREEITEM = Nothing
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    '-----------------------------------------------------------------------
    '　機能：クローズ時処理
    '　引数：sender…発生源オブジェクト
    '　引数：e…イベントデータを格納しているオブジェクト
    '　戻値：なし
    '-----------------------------------------------------------------------
    Private Sub LSR010F060_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(clsSysMst.logLevel.DBG, "LSR010F060_FormClosing", "フォームクローズ START")

        Dim toResult As DictionaryEntry
        toResult = New DictionaryEntry

        Try
            ' The inner Try keeps a failure in saving the layout from stopping the owner from
            ' being notified below.
            Try
                If Not pLoadFlg Then
                    ' Saves the user's current column choice, keyed by user ID, form name and grid
                    ' name.
                    cliXTM_ITMSEL_LIST.exeUpdDispClm(_userID, Me.Name, dgv001LSR010F060.Name, dgv001LSR010F060, CST_CLM_SELECTED, CST_CLM_PATIENT_NO) '表示項目更新
                End If
            Catch excp As Exception
                Call ErrorProc(excp, True)
            Finally
                '呼び元画面に帰る
                If mFrm Is Nothing Then
                    ' TryCast yields Nothing instead of throwing when Load failed before mFrm was
                    ' set, or when the owner is not a frmBase.
                    mFrm = TryCast(Me.Owner, TELREMEX.frmBase)
                End If
                If Not mFrm Is Nothing Then
                    mFrm.setCloseFlg()
                    'Me.Name:呼び元コントロール名称、pReturnValue：キー項目
                    toResult = New DictionaryEntry(Me.Name, pReturnValue)
                    mFrm.Select()
                    ' mFrm.Select runs first, so the owner is activated before it receives the
                    ' result.
                    mFrm.backForm(False, pReturnValue, toResult)
                End If
            End Try

        Catch excp As Exception
            Call ErrorProc(excp, True)

        Finally

            ' This Finally runs even when notifying the owner throws, so the cleanup below always
            ' happens.
            If Not cliXTM_GENDER Is Nothing Then
                cliXTM_GENDER.Dispose()
            End If
            If Not cliLTI_MNGITEMINFO Is Nothing Then
                cliLTI_MNGITEMINFO.Dispose()
            End If

            If Not cliGridSort Is Nothing Then
                cliGridSort.Clear()
            End If

            If Not arXTM_ITEMLIST Is Nothing Then
                arXTM_ITEMLIST.Clear()
            End If

            If Not arXTM_SELECTLIST Is Nothing Then
                arXTM_SELECTLIST.Clear()
            End If
            If Not fLSR010F070 Is Nothing Then
                fLSR010F070.Dispose()
            End If
            If Not fLMN010F060 Is Nothing Then
                fLMN010F060.Dispose()
            End If
            If Not fBRIVIVEL040F010 Is Nothing Then
                fBRIVIVEL040F010.Dispose()
            End If
            If Not fBRIVIVEL020F010 Is Nothing Then
                fBRIVIVEL020F010.Dispose()

            End If
            If Not dgv001LSR010F060.DataSource Is Nothing Then
                ' Assumes the grid is bound to a DataTable; DirectCast throws on any other
                ' DataSource type.
                DirectCast(dgv001LSR010F060.DataSource, DataTable).Dispose()
            End If

            cliXTM_ITMSEL_LIST = Nothing
            cliXTM_GENDER = Nothing
            cliLTI_MNGITEMINFO = Nothing
            cliGridSort = Nothing
            cliCom = Nothing
            arXTM_ITEMLIST = Nothing
            arXTM_SELECTLIST = Nothing
            datLTM_FREEITEM = Nothing
            mFrm = Nothing
            fLSR010F070 = Nothing
            fLMN010F060 = Nothing
            fBRIVIVEL040F010 = Nothing
            fBRIVIVEL020F010 = Nothing
            colorBack = Nothing
            colorFore = Nothing

            ' For value-type fields, assigning Nothing resets them to their default value rather
            ' than to a null.
            pValueSearchNo = Nothing
            pShownValuePatientNo = Nothing
            pShownValueMngitem = Nothing
            pShownValueSerialNo = Nothing

            flgDisp_Byoreki = Nothing
            flgDisp_Div1 = Nothing
            flgDisp_Div2 = Nothing
            flgDisp_Date1 = Nothing
            flgDisp_Date2 = Nothing
            flgDisp_MCmb1 = Nothing
            flgDisp_MCmb2 = Nothing
            flgDisp_MText1 = Nothing
            flgDisp_MText2 = Nothing
            flgDisp_MChk1 = Nothing
            flgDisp_MChk2 = Nothing
            flgDisp_MChk3 = Nothing
            flgDisp_MChk4 = Nothing
            flgDisp_LCmb1 = Nothing
            flgDisp_LCmb2 = Nothing
            flgDisp_LText1 = Nothing
            flgDisp_LText2 = Nothing
            flgDisp_LChk1 = Nothing
            flgDisp_LChk2 = Nothing
            pLoadFlg = Nothing

            ' Unbinds the grid only after the table has been disposed, so the grid no longer holds
            ' a disposed source.
            dgv001LSR010F060.DataSource = Nothing

        End Try

    End Sub

    '-----------------------------------------------------------------------
    '　機能：全選択ボタンクリック時
    '　引数：sender…発生源オブジェクト
    '　引数：e…イベントデータを格納しているオブジェクト
    '　戻値：なし
    '-----------------------------------------------------------------------
    Private Sub btn004LSR000F020_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn004LSR000F020.Click
        ' Marks every row's selection check box through setGridCheck.
        log(clsSysMst.logLevel.DBG, "btn004LSR000F020_Click", "全選択ボタンクリック START")

        ' The wait cursor covers the whole loop over the grid and is reset in Finally.
        Me.Cursor = Cursors.WaitCursor

        Try
            '//選択チェックボックスチェック
            Call setGridCheck(clsConst.Enum_CheckBox_Flg.CheckOn)
        Catch excp As Exception
            Call ErrorProc(excp, True)

        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    '-----------------------------------------------------------------------
    '　機能：全選択解除ボタンクリック時
    '　引数：sender…発生源オブジェクト
    '　引数：e…イベントデータを格納しているオブジェクト
    '　戻値：なし
    '-----------------------------------------------------------------------
    Private Sub btn005LSR000F020_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn005LSR000F020.Click
        ' The reverse of the select-all button: every selection check box is cleared.
        log(clsSysMst.logLevel.DBG, "btn005LSR000F020_Click", "全選択ボタンクリック START")

        Me.Cursor = Cursors.WaitCursor

        Try
            '//選択チェックボックスチェック解除
            Call setGridCheck(clsConst.Enum_CheckBox_Flg.CheckOff)
        Catch excp As Exception
            Call ErrorProc(excp, True)

        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    '-----------------------------------------------------------------------
    '　機能：ソートボタンクリック時
    '　引数：sender…発生源オブジェクト
    '　引数：e…イベントデータを格納しているオブジェクト
    '　戻値：なし
    '-----------------------------------------------------------------------
    Private Sub btn006LSR000F020_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn006LSR000F020.Click
        ' Opens the sort dialog for this grid.
        log(clsSysMst.logLevel.DBG, "btn006LSR000F020_Click", "ソートボタンクリック START")

        Try
            Me.Cursor = Cursors.WaitCursor

            '//選択行保持
            Call setSelRowValueSave()

            fBRIVIVEL020F010 = Nothing
            ' The typed Nothing makes the call bind to the constructor overload that takes
            ' BRIVIVEL.clsGridSort. A new sort dialog is built on each click, and the previous
            ' reference is dropped first.
            fBRIVIVEL020F010 = New BRIVIVEL.BRIVIVEL020F010(dgv001LSR010F060, CType(Nothing, BRIVIVEL.clsGridSort))

            ' nextForm shows the dialog, and any exception it raises is reported by the handler
            ' below.
            Call nextForm(fBRIVIVEL020F010)

        Catch excp As Exception
            Call ErrorProc(excp, True)

        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

End Class
