' Drives a grid-based list form through its life. The constructor records the search number and
' mode that opened it. Load checks the search and builds the grid's columns and saved layout, and
' Shown fills the grid. The sort and column-display buttons open child dialogs over the same grid,
' and rcvData applies the sort dialog's result and restores the selected row. Closing saves the
' user's column layout only if Load finished, hands pReturnValue back to the owning frmBase form,
' and then releases helpers, child forms and the grid's DataTable.
Imports TELREMEX
Imports System.Windows.Forms

Partial Public Class LSR010F080
    Inherits LSR000F020

    ''↓↓2014/02/18 ADD BEGIN
    ''↑↑2014/02/18 ADD END
    'テスト用追加
    ''↓↓2014/02/14 ADD BEGIN

    Private pValueSearchNo As Integer = 0   '実行元の番号を指定
    Private pShownValueSerialNo As Integer = 0 'Shown時にj有効だったセル値の主キー(シリアルNo)
    Private pSelValueSerialNo As Integer = 0 'Shown時にj有効だったセル値の主キー(シリアルNo)
    Private pSelValueLendSerialNo As Integer = 0 'Shown時にj有効だったセル値の主キー(管理内容検索No)
    ''↑↑2014/02/14 ADD END

    Private flgDisp_Byoreki As Boolean = True   '表示状態:病歴(○)
    Private flgDisp_Div1 As Boolean = True '表示状態:区分１(○)
    Private flgDisp_Div2 As Boolean = True '表示状態:区分２(○)
    Private flgDisp_Date1 As Boolean = True '表示状態:期間１(○)
    Private flgDisp_Date2 As Boolean = True '表示状態:期間２(○)
    Private flgDisp_MCmb1 As Boolean = True '表示状態:コンボBOX１(■)
    Private flgDisp_MCmb2 As Boolean = True '表示状態:コンボBOX2(■)
    Private flgDisp_MText1 As Boolean = True '表示状態:テキストBOX１(■)
    Private flgDisp_MText2 As Boolean = True '表示状態:テキストBOX２(■)
    Private flgDisp_MChk1 As Boolean = True '表示状態:チェックBOX１(■)
    Private flgDisp_MChk2 As Boolean = True '表示状態:チェックBOX２(■)
    Private flgDisp_MChk3 As Boolean = True '表示状態:チェックBOX3(■)
    Private flgDisp_MChk4 As Boolean = True '表示状態:チェックBOX4(■)
    ''' <summary>
    ''' The L-prefixed flags have the same True default as those above, and all of them are reset
    ''' during closing.
    ''' </summary>
    Private flgDisp_LCmb1 As Boolean = True
    Private flgDisp_LCmb2 As Boolean = True
    Private flgDisp_LText1 As Boolean = True
    Private flgDisp_LText2 As Boolean = True
    Private flgDisp_LChk1 As Boolean = True
    Private flgDisp_LChk2 As Boolean = True
    Private flgDisp_Doctor As Boolean = True '表示状態:診察医氏名(○)
    Private flgDisp_MText3 As Boolean = True    '表示状態:統計テキスト
    ''' <summary>
    ''' Stays True until Load reaches its end with no early exit and no exception. FormClosing reads
    ''' it to skip saving the column layout when the grid was never fully set up.
    ''' </summary>
    Private pLoadFlg As Boolean = True

    '↓↓2014/02/18 ADD BEGIN
    Private backColor_LendHedderClm As Color = Color.Green
    Private ForeColor_LendHedderClm As Color = Color.White
    '↑↑2014/02/18 ADD END

    Private pUseSubLetting As clsConst.Enum_UseSubLetting = 0       '副傷病の使用区分

    ''' <summary>
    ''' LSR010F080
    ''' </summary>
    ''' <param name="pSearchNo">入力パターン</param>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pSearchMode As Enum_LSR010F080_SearchMode)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        pValueSearchNo = pSearchNo
        ' Load reads the mode: only eConfidion mode runs the condition check before the grid is
        ' built.
        pValueSearchMode = pSearchMode

    End Sub

    ''' <summary>
    ''' フォームロード時処理
    ''' </summary>
    ''' <param name="sender">システムが渡す論理值</param>
    ''' <param name="e">システムが渡す論理值</param>
    ''' <remarks></remarks>
    Private Sub LSR010F080_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.NRM, "LSR010F080_Load", "画面ロード START")
        Dim sty As BRIVIVEL.clsGridStyle = Nothing
        Try
            ' The helper clients created here are disposed, cleared or released in FormClosing.
            cliXTM_ITMSEL_LIST = New BRIVIVEL.clsXTM_ITMSEL_LIST
            cliXTM_GENDER = New BRIVIVEL.clsXTM_GENDER
            cliLTI_MNGITEMINFO = New BRIVIVEL.clsLTI_MNGITEMINFO
            cliGridSort = New BRIVIVEL.clsGridSort
            cliCom = New BRIVIVEL.clsCom
            sty = New BRIVIVEL.clsGridStyle

            ' The owner must be a frmBase, because DirectCast throws otherwise. That error lands
            ' in the Catch with mFrm still Nothing, so the cancel flag is skipped.
            mFrm = DirectCast(Me.Owner, TELREMEX.frmBase)       '自分の親オブジェクト

            'データグリッドの設定
            dgv001LSR010F080.AutoGenerateColumns = False
            ' Keeps the grid's default cell colors in class-level fields, and FormClosing resets
            ' them.
            colorBack = dgv001LSR010F080.DefaultCellStyle.BackColor
            colorFore = dgv001LSR010F080.DefaultCellStyle.ForeColor

            ''↓↓2014/09/11 MOD BEGIN
            If pValueSearchMode = Enum_LSR010F080_SearchMode.eConfidion AndAlso exeSelCheckConfidion() = False Then
                ' This failure path sets the owner's cancel flag and ends the form with OK and
                ' False before pLoadFlg is cleared, so no column layout is saved on close.
                showMsg("E0003", "この情報に関する条件が指定されていない", "表示", Nothing)      'この情報に関する条件が指定されていない
                mFrm.setCancelFlg(True)
                Me.EndProc(frmBase.Enum_FormReturn.OK, False)
                Exit Sub
            End If
            ''↑↑2014/09/11 MOD END

            If chkKensu() = False Then
                ' This is the same exit as the condition check, taken when chkKensu rejects the
                ' search, but no message is shown here.
                mFrm.setCancelFlg(True)
                Me.EndProc(frmBase.Enum_FormReturn.OK, False)
                Exit Sub
            End If

            ''↓↓2013/02/05 MOD BEGIN
            '副傷病を使用するかどうかのフラグ
            pUseSubLetting = CType(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00170), clsConst.Enum_UseSubLetting)
            ' Environment setting ENV_00170 decides whether the main and sub disease columns stay.
            ' For any value other than Use, both are removed by their current indexes before
            ' setColumns runs.
            If pUseSubLetting = clsConst.Enum_UseSubLetting.Use Then
                ''↑↑2013/02/05 MOD END
            Else
                dgv001LSR010F080.Columns.RemoveAt(cb1001LSR010F080.Index)   '主病名
                dgv001LSR010F080.Columns.RemoveAt(cb2001LSR010F080.Index)   '副病名
            End If

            setColumns()

            ''↓↓2014/02/18 MOD BEGIN
            arXTM_ITEMLIST = cliXTM_ITMSEL_LIST.getDispDefaultClm(Me.Name, dgv001LSR010F080.Name)          'デフォルトの列設定の取得
            arXTM_SELECTLIST = cliXTM_ITMSEL_LIST.getDispClm(Me.Name, dgv001LSR010F080.Name, _userID)       '表示対象列の設定を取得
            ' Select Case True takes the first true branch. A layout this user saved wins over the
            ' default layout, and when neither exists the columns stay as setColumns built them.
            Select Case True
                Case Not IsNothing(arXTM_SELECTLIST)        '前回の列設定の引き継ぎあり、
                    cliXTM_ITMSEL_LIST.setDispClm(dgv001LSR010F080, arXTM_SELECTLIST)   '引き継ぐ設定ありの場合
                Case Not IsNothing(arXTM_ITEMLIST)          'デフォルトの列設定ありの場合
                    cliXTM_ITMSEL_LIST.setDispClm(dgv001LSR010F080, arXTM_ITEMLIST)
                Case Else

            End Select
            ''↑↑2014/02/18 MOD END

            sty.setGridHeight(dgv001LSR010F080)
            ' Load counts as complete only here, after every step above has succeeded.
            pLoadFlg = False
        Catch ex As Exception
            ' On any error the owner is told to cancel, if it has been resolved by then, and the
            ' form ends.
            Me.ErrorProc(ex, True)
            If Not mFrm Is Nothing Then mFrm.setCancelFlg(True)
            Me.EndProc(frmBase.Enum_FormReturn.OK, False)
        Finally
            sty = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' フォーム表示後処理
    ''' </summary>
    ''' <param name="sender">システムが渡す論理值</param>
    ''' <param name="e">システムが渡す論理值</param>
    ''' <remarks></remarks>
    Private Sub LSR010F080_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        log(clsSysMst.logLevel.NRM, "LSR010F080_Shown", "画面表示 START")
        Dim cli As BRIVIVEL.clsLTM_LENDFREEITEM = Nothing
        Me.Cursor = Cursors.WaitCursor
        Try
            cli = New BRIVIVEL.clsLTM_LENDFREEITEM
            'ヘッダーのフリー項目タイトル取得
            datLTM_FREEITEM = cli.getLendFreeItemOneRec()
            'グリッド設定
            If Not GridSet() Then
                ' When GridSet reports failure the handler stops, and the Finally still restores
                ' the cursor.
                Exit Sub
            End If
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' フォームクローズ時処理
    ''' </summary>
    ''' <param name="sender">システムが渡す論理值</param>
    ''' <param name="e">システムが渡す論理值</param>
    ''' <remarks></remarks>
    Private Sub LSR010F080_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(clsSysMst.logLevel.NRM, "LSR010F080_FormClosing", "フォームクローズ START")

        '前画面へ戻すデータ
        Dim entb As New DictionaryEntry

        Try
            ' The inner Try isolates the layout save, so a failure there is reported while the
            ' owner is still notified in its Finally.
            Try
                ''↓↓2014/02/18 ADD BEGIN 次回の表示列へ変更する為、クリア後必要な情報を取得
                If pLoadFlg = False Then
                    ' Saves the grid's column layout under the user ID, form name and grid name,
                    ' the same keys Load passes to getDispClm. The selected and patient-number
                    ' column constants are passed as a string array.
                    cliXTM_ITMSEL_LIST.exeUpdDispClm(_userID, _
                                                       Me.Name, _
                                                       dgv001LSR010F080.Name, _
                                                       dgv001LSR010F080, _
                                                       New String() {CST_CLM_SELECTED, CST_CLM_PATIENT_NO}
                                                       )
                End If
                ''↑↑2014/02/18 ADD END 

            Catch ex As Exception
                Me.ErrorProc(ex, True)
            Finally
                ' mFrm can still be Nothing if Load failed before assigning it, so the owner is
                ' resolved again with TryCast, which yields Nothing instead of throwing.
                If mFrm Is Nothing Then
                    mFrm = TryCast(Me.Owner, TELREMEX.frmBase)
                End If
                If Not mFrm Is Nothing Then
                    mFrm.setCloseFlg()
                    '戻すパラメーター設定
                    entb = New DictionaryEntry(Me.Name, pReturnValue)
                    mFrm.Select()
                    mFrm.backForm(False, pReturnValue, entb)
                End If
            End Try
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            ''↓↓2014/02/18 ADD BEGIN
            If cliXTM_GENDER Is Nothing = False Then cliXTM_GENDER.Dispose()
            If cliLTI_MNGITEMINFO Is Nothing = False Then cliLTI_MNGITEMINFO.Dispose()
            If cliGridSort Is Nothing = False Then cliGridSort.Clear()
            If arXTM_ITEMLIST Is Nothing = False Then arXTM_ITEMLIST.Clear()
            If arXTM_SELECTLIST Is Nothing = False Then arXTM_SELECTLIST.Clear()
            If fLSR010F090 Is Nothing = False Then fLSR010F090.Dispose()
            If fLMN010F060 Is Nothing = False Then fLMN010F060.Dispose()
            If fBRIVIVEL040F010 Is Nothing = False Then fBRIVIVEL040F010.Dispose()
            If fBRIVIVEL020F010 Is Nothing = False Then fBRIVIVEL020F010.Dispose()
            ' DirectCast takes the DataSource to be a DataTable, as rcvData also does when
            ' sorting.
            If dgv001LSR010F080.DataSource Is Nothing = False Then DirectCast(dgv001LSR010F080.DataSource, DataTable).Dispose()

            cliXTM_ITMSEL_LIST = Nothing
            cliXTM_GENDER = Nothing
            cliLTI_MNGITEMINFO = Nothing
            cliGridSort = Nothing
            cliCom = Nothing

            arXTM_ITEMLIST = Nothing
            arXTM_SELECTLIST = Nothing
            datLTM_FREEITEM = Nothing

            mFrm = Nothing
            fLSR010F090 = Nothing
            fLMN010F060 = Nothing
            fBRIVIVEL040F010 = Nothing
            fBRIVIVEL020F010 = Nothing

            ' Assigning Nothing resets each value type to its default: Color.Empty for colors, 0
            ' for integers and False for the flags.
            colorBack = Nothing
            colorFore = Nothing
            pValueSearchNo = Nothing
            pShownValuePatientNo = Nothing  'Shown時にj有効だったセル値の主キー(患者ID)
            pShownValueMngitem = Nothing  'Shown時にj有効だったセル値の主キー(管理項目)
            pShownValueSerialNo = Nothing   'Shown時にj有効だったセル値の主キー(シリアルNo)

            flgDisp_Byoreki = Nothing '表示状態:病歴(○)

            flgDisp_Div1 = Nothing '表示状態:区分１(○)
            flgDisp_Div2 = Nothing '表示状態:区分２(○)
            flgDisp_Date1 = Nothing '表示状態:期間１(○)
            flgDisp_Date2 = Nothing '表示状態:期間２(○)
            flgDisp_MCmb1 = Nothing '表示状態:コンボBOX１(■)
            flgDisp_MCmb2 = Nothing '表示状態:コンボBOX2(■)
            flgDisp_MText1 = Nothing '表示状態:テキストBOX１(■)
            flgDisp_MText2 = Nothing '表示状態:テキストBOX２(■)
            flgDisp_MChk1 = Nothing '表示状態:チェックBOX１(■)
            flgDisp_MChk2 = Nothing '表示状態:チェックBOX２(■)
            flgDisp_MChk3 = Nothing '表示状態:チェックBOX3(■)
            flgDisp_MChk4 = Nothing '表示状態:チェックBOX4(■)
            flgDisp_LCmb1 = Nothing
            flgDisp_LCmb2 = Nothing
            flgDisp_LText1 = Nothing
            flgDisp_LText2 = Nothing
            flgDisp_LChk1 = Nothing
            flgDisp_LChk2 = Nothing
            pLoadFlg = Nothing

            dgv001LSR010F080.DataSource = Nothing
            ''↑↑2014/02/18 ADD END
        End Try

    End Sub

    ''' <summary>
    ''' ソートボタン押下時処理
    ''' </summary>
    ''' <param name="sender">システムが渡す論理值</param>
    ''' <param name="e">システムが渡す論理值</param>
    ''' <remarks></remarks>
    Private Sub btn006LSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006LSR000F020.Click      '並び替えボタンクリック時

        log(clsSysMst.logLevel.NRM, "btn006LSR000F020_Click", "ソートボタンクリック START")
        Try
            ' Keys of the selected row are saved before the sort dialog opens, and rcvData selects
            ' that row again after the new order is applied.
            Me.Cursor = Cursors.WaitCursor
            '↓↓2014/02/14 MOD BEGIN
            setSelRowValueSave()
            '↑↑2014/02/14 MOD END

            'フォームオブジェクト削除
            fBRIVIVEL020F010 = Nothing

            'フォームオブジェクトの生成
            fBRIVIVEL020F010 = New BRIVIVEL.BRIVIVEL020F010(dgv001LSR010F080, CType(Nothing, BRIVIVEL.clsGridSort))
            ' The sort dialog gets the grid itself and no sort object. rcvData handles the result
            ' keyed CST_SHOW_BRIVIVEL020F010 and disposes the dialog.
            nextForm(fBRIVIVEL020F010)
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Overrides Sub rcvData(ByVal ret As TELREMEX.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        ' Only the sort dialog's key is handled, and other keys are ignored. A value that is
        ' Nothing or not a String leaves the current sort as it is, but the dialog is still
        ' disposed.
        Select Case de.Key
            Case CST_SHOW_BRIVIVEL020F010
                If Not de.Value Is Nothing AndAlso TypeOf (de.Value) Is String Then
                    ' A sort on BIRTH_DT is redirected to BIRTH_DT_WST in the DataTable view, so
                    ' "BIRTH_DT DESC" becomes "BIRTH_DT_WST DESC".
                    If de.Value.ToString.IndexOf("BIRTH_DT") > -1 Then
                        de.Value = de.Value.ToString.Replace("BIRTH_DT", "BIRTH_DT_WST")
                    End If
                    CType(dgv001LSR010F080.DataSource, DataTable).DefaultView.Sort = de.Value
                    ' Row colors are applied again after the view reorders the rows, then the row
                    ' saved before the dialog opened is selected again.
                    setGridColor()
                    setSelRowValueLoad()
                End If
                If Not (fBRIVIVEL020F010 Is Nothing) Then fBRIVIVEL020F010.Dispose()
                fBRIVIVEL020F010 = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' btn007LSR000F020_Click()
    ''' </summary>
    ''' <param name="sender">システムが渡す値</param>
    ''' <param name="e">システムが渡す値</param>
    ''' <remarks></remarks>
    Private Sub btn007LSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn007LSR000F020.Click      '表示項目のボタンクリック時
        log(clsSysMst.logLevel.NRM, "btn007LSR000F020_Click", "表示項目ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor

            'フォームオブジェクト削除 
            fBRIVIVEL040F010 = Nothing

            'フォームオブジェクトの生成
            fBRIVIVEL040F010 = New BRIVIVEL.BRIVIVEL040F010(dgv001LSR010F080, arXTM_ITEMLIST)
            ' The column dialog works on the grid directly and is given the default column list
            ' read in Load. It is disposed only when this form closes.
            nextForm(fBRIVIVEL040F010)
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
